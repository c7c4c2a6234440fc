Partial Class EditTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypDokladu))
        Me.BLookUpEditSablona2.Name = "BLookUpEditSablona2"
        Me.BLookUpEditSablona2.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablona2.NoUpAndDown = True
        Me.BLookUpEditSablona2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BLookUpEditSablona2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSablona2.VypniTriBodkyTlacitka = False
        Me.BEditReport2.EditValueString = Nothing
        Me.BEditReport2.EnterIndex = 0
        Me.BEditReport2.EnterStop = False
        Me.BEditReport2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEditReport2, "BEditReport2")
        Me.BEditReport2.Name = "BEditReport2"
        Me.BEditReport2.NoUpAndDown = True
        Me.BEditReport2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BEditReport2.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterMoveNextControl = True
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPokladna, "BLookUpEditPokladna")
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPokladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPokladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPokladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPokladna.Properties.NullText = resources.GetString("BLookUpEditPokladna.Properties.NullText")
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.Properties.NullText = resources.GetString("BLookUpEditHS.Properties.NullText")
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        Me.LookUpEditOSSstat.DajLenPrezeranie = False
        Me.LookUpEditOSSstat.EditValueObject = Nothing
        Me.LookUpEditOSSstat.EnterIndex = 0
        Me.LookUpEditOSSstat.EnterStop = False
        Me.LookUpEditOSSstat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.LookUpEditOSSstat, "LookUpEditOSSstat")
        Me.LookUpEditOSSstat.Name = "LookUpEditOSSstat"
        Me.LookUpEditOSSstat.NoCriteriaAutoHodnota = False
        Me.LookUpEditOSSstat.NoUpAndDown = True
        Me.LookUpEditOSSstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditOSSstat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditOSSstat.StyleController = Me.BLayoutControl1
        Me.LookUpEditOSSstat.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcSchvalovanie.DajLenPrezeranie = False
        Me.BLookUpEditXpcSchvalovanie.EditValueObject = Nothing
        Me.BLookUpEditXpcSchvalovanie.EnterIndex = 0
        Me.BLookUpEditXpcSchvalovanie.EnterStop = False
        Me.BLookUpEditXpcSchvalovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSchvalovanie, "BLookUpEditXpcSchvalovanie")
        Me.BLookUpEditXpcSchvalovanie.Name = "BLookUpEditXpcSchvalovanie"
        Me.BLookUpEditXpcSchvalovanie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSchvalovanie.NoUpAndDown = True
        Me.BLookUpEditXpcSchvalovanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSchvalovanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSchvalovanie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSchvalovanie.VypniTriBodkyTlacitka = False
        Me.BImageComboBoxEditZaokruhlovanieDoklad.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlovanieDoklad.EnterStop = False
        Me.BImageComboBoxEditZaokruhlovanieDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlovanieDoklad, "BImageComboBoxEditZaokruhlovanieDoklad")
        Me.BImageComboBoxEditZaokruhlovanieDoklad.Name = "BImageComboBoxEditZaokruhlovanieDoklad"
        Me.BImageComboBoxEditZaokruhlovanieDoklad.NoUpAndDown = True
        Me.BImageComboBoxEditZaokruhlovanieDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlovanieDoklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlovanieDoklad.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.EnterStop = False
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlovanieDokladCM, "BImageComboBoxEditZaokruhlovanieDokladCM")
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.Name = "BImageComboBoxEditZaokruhlovanieDokladCM"
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.NoUpAndDown = True
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlovanieDokladCM.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlovanieDokladCM.StyleController = Me.BLayoutControl1
        Me.BCheckEditNovyTrvalaObjednavka.EnterIndex = 0
        Me.BCheckEditNovyTrvalaObjednavka.EnterStop = False
        Me.BCheckEditNovyTrvalaObjednavka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNovyTrvalaObjednavka, "BCheckEditNovyTrvalaObjednavka")
        Me.BCheckEditNovyTrvalaObjednavka.Name = "BCheckEditNovyTrvalaObjednavka"
        Me.BCheckEditNovyTrvalaObjednavka.Properties.Caption = resources.GetString("BCheckEditNovyTrvalaObjednavka.Properties.Caption")
        Me.BCheckEditNovyTrvalaObjednavka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSpecialnyUcet.DajLenPrezeranie = False
        Me.BLookUpEditSpecialnyUcet.EditValueObject = Nothing
        Me.BLookUpEditSpecialnyUcet.EnterIndex = 0
        Me.BLookUpEditSpecialnyUcet.EnterMoveNextControl = True
        Me.BLookUpEditSpecialnyUcet.EnterStop = False
        Me.BLookUpEditSpecialnyUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSpecialnyUcet, "BLookUpEditSpecialnyUcet")
        Me.BLookUpEditSpecialnyUcet.Name = "BLookUpEditSpecialnyUcet"
        Me.BLookUpEditSpecialnyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSpecialnyUcet.NoUpAndDown = True
        Me.BLookUpEditSpecialnyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSpecialnyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSpecialnyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSpecialnyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSpecialnyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSpecialnyUcet.Properties.NullText = resources.GetString("BLookUpEditSpecialnyUcet.Properties.NullText")
        Me.BLookUpEditSpecialnyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSpecialnyUcet.VypniTriBodkyTlacitka = False
        Me.BLookUpEditSpecDruhUctDokl.DajLenPrezeranie = False
        Me.BLookUpEditSpecDruhUctDokl.EditValueObject = Nothing
        Me.BLookUpEditSpecDruhUctDokl.EnterIndex = 0
        Me.BLookUpEditSpecDruhUctDokl.EnterMoveNextControl = True
        Me.BLookUpEditSpecDruhUctDokl.EnterStop = False
        Me.BLookUpEditSpecDruhUctDokl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSpecDruhUctDokl, "BLookUpEditSpecDruhUctDokl")
        Me.BLookUpEditSpecDruhUctDokl.Name = "BLookUpEditSpecDruhUctDokl"
        Me.BLookUpEditSpecDruhUctDokl.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSpecDruhUctDokl.NoUpAndDown = True
        Me.BLookUpEditSpecDruhUctDokl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSpecDruhUctDokl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSpecDruhUctDokl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSpecDruhUctDokl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSpecDruhUctDokl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSpecDruhUctDokl.Properties.NullText = resources.GetString("BLookUpEditSpecDruhUctDokl.Properties.NullText")
        Me.BLookUpEditSpecDruhUctDokl.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSpecDruhUctDokl.VypniTriBodkyTlacitka = False
        Me.BCheckEditObjNerobitRezervaciu.EnterIndex = 0
        Me.BCheckEditObjNerobitRezervaciu.EnterStop = False
        Me.BCheckEditObjNerobitRezervaciu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObjNerobitRezervaciu, "BCheckEditObjNerobitRezervaciu")
        Me.BCheckEditObjNerobitRezervaciu.Name = "BCheckEditObjNerobitRezervaciu"
        Me.BCheckEditObjNerobitRezervaciu.Properties.Caption = resources.GetString("BCheckEditObjNerobitRezervaciu.Properties.Caption")
        Me.BCheckEditObjNerobitRezervaciu.StyleController = Me.BLayoutControl1
        Me.BCheckEditZaokruhlitBlocekPodlaFenrevel.EnterIndex = 0
        Me.BCheckEditZaokruhlitBlocekPodlaFenrevel.EnterStop = False
        Me.BCheckEditZaokruhlitBlocekPodlaFenrevel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZaokruhlitBlocekPodlaFenrevel, "BCheckEditZaokruhlitBlocekPodlaFenrevel")
        Me.BCheckEditZaokruhlitBlocekPodlaFenrevel.Name = "BCheckEditZaokruhlitBlocekPodlaFenrevel"
        Me.BCheckEditZaokruhlitBlocekPodlaFenrevel.Properties.Caption = resources.GetString("BCheckEditZaokruhlitBlocekPodlaFenrevel.Properties.Caption")
        Me.BCheckEditZaokruhlitBlocekPodlaFenrevel.StyleController = Me.BLayoutControl1
        Me.BLayoutControlItemDokladPreFV.Control = Me.BLookUpEditXpcDokladPreFV
        Me.BLayoutControlItemDokladPreFV.Location = New System.Drawing.Point(0, 568)
        Me.BLayoutControlItemDokladPreFV.Name = "BLayoutControlItemDokladPreFV"
        Me.BLayoutControlItemDokladPreFV.Size = New System.Drawing.Size(738, 24)
        resources.ApplyResources(Me.BLayoutControlItemDokladPreFV, "BLayoutControlItemDokladPreFV")
        Me.BLayoutControlItemDokladPreFV.TextSize = New System.Drawing.Size(80, 13)
        Me.BLayoutControlItemEshop.Control = Me.BCheckEditEshop
        Me.BLayoutControlItemEshop.Location = New System.Drawing.Point(555, 334)
        Me.BLayoutControlItemEshop.Name = "BLayoutControlItemEshop"
        Me.BLayoutControlItemEshop.Size = New System.Drawing.Size(200, 48)
        Me.BLayoutControlItemEshop.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(797, 834)
        Me.LayoutControlGroup1.TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(777, 814)
        Me.TabbedControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.BLayoutControlGroupText1})
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTypPohybu, Me.LayoutControlItemKodDokladu, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem18, Me.LayoutControlItemZaklZniz1, Me.LayoutCiselnyRadDL, Me.LayoutCiselnyRadFa, Me.LayoutNeuctovatSkl, Me.LayoutNeuctovatFa, Me.LayoutDruhDokladuSkl, Me.EmptySpaceItem6, Me.LayoutDruhDokladuFa, Me.EmptySpaceItem1, Me.LayoutAnalUcetFa, Me.LayoutSplatnost, Me.SimpleLabelSkladu, Me.SimpleLabelFaktury, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.SimpleLabelItem1, Me.EmptySpaceItem8, Me.EmptySpaceItem2, Me.EmptySpaceItem9, Me.LayoutControlItemZaklZniz2, Me.LayCtrPokladna, Me.EmptySpaceItem21, Me.layBezhotovostnaPlatba, Me.LayCtrProtiTyp, Me.laySklad, Me.layProtiSklad, Me.EmptySpaceItem23, Me.EmptySpaceItem24, Me.EmptySpaceItem4, Me.BLayoutControlZakazShop, Me.EmptySpaceItem19, Me.layNepovolitDL, Me.EmptySpaceItem5, Me.EmptySpaceItem26, Me.LayoutControlItem3, Me.BLayoutControlItemNeuplatnovatRezimDphKomodita, Me.lciInaPohladavkaZavazok, Me.BLayoutControlItemVirtualnyDoklad, Me.BLayoutControlItem1, Me.layNeuctovatUhradyFa, Me.BLayoutControlItemCPvlastna, Me.BLayoutControlItem7, Me.laySpecialnyUcet, Me.BEmptySpaceItem6, Me.BEmptySpaceItemSpecialneUctoUdaje, Me.laySpecialnyDruhUctDokl})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(755, 769)
        Me.LayoutControlItemTypPohybu.Control = Me.BLookUpEditTypPohybu
        resources.ApplyResources(Me.LayoutControlItemTypPohybu, "LayoutControlItemTypPohybu")
        Me.LayoutControlItemTypPohybu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTypPohybu.Name = "LayoutControlItemTypPohybu"
        Me.LayoutControlItemTypPohybu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemTypPohybu.Size = New System.Drawing.Size(539, 24)
        Me.LayoutControlItemTypPohybu.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItemKodDokladu.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItemKodDokladu, "LayoutControlItemKodDokladu")
        Me.LayoutControlItemKodDokladu.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKodDokladu.Name = "LayoutControlItemKodDokladu"
        Me.LayoutControlItemKodDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKodDokladu.Size = New System.Drawing.Size(213, 24)
        Me.LayoutControlItemKodDokladu.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(755, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(80, 13)
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(539, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(216, 24)
        Me.LayoutControlItem6.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(356, 24)
        Me.LayoutControlItem6.TextVisible = False
        Me.LayoutControlItem1.Control = Me.BCheckEditZjednoduseny
        Me.LayoutControlItem1.Location = New System.Drawing.Point(356, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(216, 24)
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlItem4.Control = Me.BCheckEditERP
        Me.LayoutControlItem4.Location = New System.Drawing.Point(572, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem18.Control = Me.BLookUpEditNulovu
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 458)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(153, 16)
        Me.LayoutControlItem18.TextToControlDistance = 5
        Me.LayoutControlItemZaklZniz1.Control = Me.BLookUpEditZakladnu
        resources.ApplyResources(Me.LayoutControlItemZaklZniz1, "LayoutControlItemZaklZniz1")
        Me.LayoutControlItemZaklZniz1.Location = New System.Drawing.Point(0, 482)
        Me.LayoutControlItemZaklZniz1.Name = "LayoutControlItemZaklZniz1"
        Me.LayoutControlItemZaklZniz1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZaklZniz1.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItemZaklZniz1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZaklZniz1.TextSize = New System.Drawing.Size(153, 16)
        Me.LayoutControlItemZaklZniz1.TextToControlDistance = 5
        Me.LayoutCiselnyRadDL.Control = Me.BLookUpEditCisRad
        resources.ApplyResources(Me.LayoutCiselnyRadDL, "LayoutCiselnyRadDL")
        Me.LayoutCiselnyRadDL.Location = New System.Drawing.Point(0, 130)
        Me.LayoutCiselnyRadDL.Name = "LayoutCiselnyRadDL"
        Me.LayoutCiselnyRadDL.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutCiselnyRadDL.Size = New System.Drawing.Size(346, 24)
        Me.LayoutCiselnyRadDL.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutCiselnyRadFa.Control = Me.BLookUpEditCisRad2
        resources.ApplyResources(Me.LayoutCiselnyRadFa, "LayoutCiselnyRadFa")
        Me.LayoutCiselnyRadFa.Location = New System.Drawing.Point(356, 130)
        Me.LayoutCiselnyRadFa.Name = "LayoutCiselnyRadFa"
        Me.LayoutCiselnyRadFa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutCiselnyRadFa.Size = New System.Drawing.Size(399, 24)
        Me.LayoutCiselnyRadFa.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutNeuctovatSkl.Control = Me.BCheckEditNeuctovatSkl
        resources.ApplyResources(Me.LayoutNeuctovatSkl, "LayoutNeuctovatSkl")
        Me.LayoutNeuctovatSkl.Location = New System.Drawing.Point(0, 154)
        Me.LayoutNeuctovatSkl.Name = "LayoutNeuctovatSkl"
        Me.LayoutNeuctovatSkl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutNeuctovatSkl.Size = New System.Drawing.Size(346, 24)
        Me.LayoutNeuctovatSkl.TextVisible = False
        Me.LayoutNeuctovatFa.Control = Me.BCheckEditNeuctovatFA
        resources.ApplyResources(Me.LayoutNeuctovatFa, "LayoutNeuctovatFa")
        Me.LayoutNeuctovatFa.Location = New System.Drawing.Point(356, 154)
        Me.LayoutNeuctovatFa.Name = "LayoutNeuctovatFa"
        Me.LayoutNeuctovatFa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutNeuctovatFa.Size = New System.Drawing.Size(216, 24)
        Me.LayoutNeuctovatFa.TextVisible = False
        Me.LayoutDruhDokladuSkl.Control = Me.BLookUpEditDruhUctDokladu
        resources.ApplyResources(Me.LayoutDruhDokladuSkl, "LayoutDruhDokladuSkl")
        Me.LayoutDruhDokladuSkl.Location = New System.Drawing.Point(0, 178)
        Me.LayoutDruhDokladuSkl.Name = "LayoutDruhDokladuSkl"
        Me.LayoutDruhDokladuSkl.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDruhDokladuSkl.Size = New System.Drawing.Size(213, 24)
        Me.LayoutDruhDokladuSkl.TextSize = New System.Drawing.Size(80, 13)
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(213, 178)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(133, 24)
        Me.LayoutDruhDokladuFa.Control = Me.BLookUpEditDruhUctDokladuFA
        resources.ApplyResources(Me.LayoutDruhDokladuFa, "LayoutDruhDokladuFa")
        Me.LayoutDruhDokladuFa.Location = New System.Drawing.Point(356, 202)
        Me.LayoutDruhDokladuFa.Name = "LayoutDruhDokladuFa"
        Me.LayoutDruhDokladuFa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDruhDokladuFa.Size = New System.Drawing.Size(216, 24)
        Me.LayoutDruhDokladuFa.TextSize = New System.Drawing.Size(80, 13)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(154, 202)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(192, 48)
        Me.LayoutAnalUcetFa.Control = Me.BLookUpEditUcet
        resources.ApplyResources(Me.LayoutAnalUcetFa, "LayoutAnalUcetFa")
        Me.LayoutAnalUcetFa.Location = New System.Drawing.Point(356, 226)
        Me.LayoutAnalUcetFa.Name = "LayoutAnalUcetFa"
        Me.LayoutAnalUcetFa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutAnalUcetFa.Size = New System.Drawing.Size(216, 24)
        Me.LayoutAnalUcetFa.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutSplatnost.Control = Me.BCalcEditSplatnost
        resources.ApplyResources(Me.LayoutSplatnost, "LayoutSplatnost")
        Me.LayoutSplatnost.Location = New System.Drawing.Point(572, 226)
        Me.LayoutSplatnost.Name = "LayoutSplatnost"
        Me.LayoutSplatnost.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutSplatnost.Size = New System.Drawing.Size(183, 24)
        Me.LayoutSplatnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutSplatnost.TextSize = New System.Drawing.Size(50, 16)
        Me.LayoutSplatnost.TextToControlDistance = 5
        Me.SimpleLabelSkladu.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelSkladu.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelSkladu.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelSkladu.Location = New System.Drawing.Point(0, 113)
        Me.SimpleLabelSkladu.Name = "SimpleLabelSkladu"
        Me.SimpleLabelSkladu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.SimpleLabelSkladu.Size = New System.Drawing.Size(346, 17)
        resources.ApplyResources(Me.SimpleLabelSkladu, "SimpleLabelSkladu")
        Me.SimpleLabelSkladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelSkladu.TextSize = New System.Drawing.Size(180, 13)
        Me.SimpleLabelFaktury.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelFaktury.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelFaktury.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelFaktury.Location = New System.Drawing.Point(356, 113)
        Me.SimpleLabelFaktury.Name = "SimpleLabelFaktury"
        Me.SimpleLabelFaktury.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.SimpleLabelFaktury.Size = New System.Drawing.Size(399, 17)
        resources.ApplyResources(Me.SimpleLabelFaktury, "SimpleLabelFaktury")
        Me.SimpleLabelFaktury.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelFaktury.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem7.Control = Me.BLookUpEditDphVypocet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 402)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem12.Control = Me.BEnumGridLookUpEditVydavatZaCenu
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 378)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(346, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(80, 13)
        Me.LayoutControlItem5.Control = Me.BCheckEditDphVykazovat
        Me.LayoutControlItem5.Location = New System.Drawing.Point(356, 378)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(399, 48)
        Me.LayoutControlItem5.TextVisible = False
        Me.LayoutControlItem8.Control = Me.BLabelControlCiara1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(755, 17)
        Me.LayoutControlItem8.TextVisible = False
        Me.LayoutControlItem9.Control = Me.BLabelControlCiara2
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 361)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(755, 17)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem10.Control = Me.BLabelControlCiara3
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 426)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(755, 17)
        Me.LayoutControlItem10.TextVisible = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 443)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 0, 2)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(755, 15)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(325, 13)
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(356, 530)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(399, 82)
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(346, 113)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 137)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(346, 378)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZaklZniz2.Control = Me.BLookUpEditZakladnu2
        Me.LayoutControlItemZaklZniz2.Location = New System.Drawing.Point(0, 506)
        Me.LayoutControlItemZaklZniz2.Name = "LayoutControlItemZaklZniz2"
        Me.LayoutControlItemZaklZniz2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemZaklZniz2.Size = New System.Drawing.Size(346, 24)
        resources.ApplyResources(Me.LayoutControlItemZaklZniz2, "LayoutControlItemZaklZniz2")
        Me.LayoutControlItemZaklZniz2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZaklZniz2.TextSize = New System.Drawing.Size(153, 16)
        Me.LayoutControlItemZaklZniz2.TextToControlDistance = 5
        Me.LayCtrPokladna.Control = Me.BLookUpEditPokladna
        resources.ApplyResources(Me.LayCtrPokladna, "LayCtrPokladna")
        Me.LayCtrPokladna.Location = New System.Drawing.Point(572, 202)
        Me.LayCtrPokladna.Name = "LayCtrPokladna"
        Me.LayCtrPokladna.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrPokladna.Size = New System.Drawing.Size(183, 24)
        Me.LayCtrPokladna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayCtrPokladna.TextSize = New System.Drawing.Size(50, 20)
        Me.LayCtrPokladna.TextToControlDistance = 5
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 530)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(346, 10)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layBezhotovostnaPlatba.Control = Me.BCheckEditBezhotovostna
        Me.layBezhotovostnaPlatba.Location = New System.Drawing.Point(572, 154)
        Me.layBezhotovostnaPlatba.Name = "layBezhotovostnaPlatba"
        Me.layBezhotovostnaPlatba.Size = New System.Drawing.Size(183, 48)
        Me.layBezhotovostnaPlatba.TextVisible = False
        Me.LayCtrProtiTyp.Control = Me.BLookUpEditProtiTyp
        resources.ApplyResources(Me.LayCtrProtiTyp, "LayCtrProtiTyp")
        Me.LayCtrProtiTyp.Location = New System.Drawing.Point(234, 24)
        Me.LayCtrProtiTyp.Name = "LayCtrProtiTyp"
        Me.LayCtrProtiTyp.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrProtiTyp.Size = New System.Drawing.Size(166, 24)
        Me.LayCtrProtiTyp.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayCtrProtiTyp.TextSize = New System.Drawing.Size(41, 13)
        Me.LayCtrProtiTyp.TextToControlDistance = 5
        Me.laySklad.Control = Me.BLookUpEditSklad
        Me.laySklad.Location = New System.Drawing.Point(410, 24)
        Me.laySklad.Name = "laySklad"
        Me.laySklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.laySklad.Size = New System.Drawing.Size(129, 24)
        resources.ApplyResources(Me.laySklad, "laySklad")
        Me.laySklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.laySklad.TextSize = New System.Drawing.Size(25, 13)
        Me.laySklad.TextToControlDistance = 5
        Me.layProtiSklad.Control = Me.BLookUpEditProtiSklad
        Me.layProtiSklad.Location = New System.Drawing.Point(549, 24)
        Me.layProtiSklad.Name = "layProtiSklad"
        Me.layProtiSklad.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layProtiSklad.Size = New System.Drawing.Size(206, 24)
        resources.ApplyResources(Me.layProtiSklad, "layProtiSklad")
        Me.layProtiSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layProtiSklad.TextSize = New System.Drawing.Size(46, 13)
        Me.layProtiSklad.TextToControlDistance = 5
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(400, 24)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(539, 24)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(10, 24)
    End Sub

End Class
