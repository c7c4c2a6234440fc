Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Partial Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná návrhárom formulárov systému Windows.
    'Môžete ju modifikovať pomocou návrhára formulárov systému Windows.  
    'Pri modifikácii pomocou editora kódu ju neupravujte.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrganizaciaN))
        CType(Me.LayoutControlItemFakturacnaAdresa.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = My.Resources.Resources.BO_Address
        Me.LayoutControlItemFakturacnaAdresa.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItemFakturacnaAdresa.Name = "LayoutControlItemFakturacnaAdresa"
        Me.LayoutControlItemFakturacnaAdresa.Size = New System.Drawing.Size(263, 88)
        resources.ApplyResources(Me.LayoutControlItemFakturacnaAdresa, "LayoutControlItemFakturacnaAdresa")
        Me.LayoutControlItemFakturacnaAdresa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemFakturacnaAdresa.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemFakturacnaAdresa.TextSize = New System.Drawing.Size(199, 16)
        Me.LayoutControlItemFakturacnaAdresa.TextToControlDistance = 5
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(279, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(418, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(597, 0)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(0, 122)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(806, 75)
        Me.grpKategorizacia.AppearanceGroup.Font = CType(resources.GetObject("grpKategorizacia.AppearanceGroup.Font"), System.Drawing.Font)
        Me.grpKategorizacia.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.grpKategorizacia, "grpKategorizacia")
        Me.grpKategorizacia.ExpandButtonVisible = True
        Me.grpKategorizacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItemKategoria1, Me.LayoutControlItemKategoria2, Me.LayoutControlItemKategoria3, Me.LayoutControlItem12, Me.LayoutControlItem49, Me.LayoutControlItem13, Me.EmptySpaceItem8, Me.LayoutControlItemOrgJed, Me.LayoutControlItemSkupina, Me.LayoutControlItem22, Me.LayoutControlItem5, Me.LayoutControlItemFyzickaOsoba, Me.LayoutControlItemTypPartnera, Me.LayoutControlItem34, Me.LayoutControlItem24, Me.EmptySpaceItem38, Me.BLayoutControlItemWebObchod, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem5, Me.BLayoutControlItemHS, Me.LayoutControlItemNeplatny, Me.LayoutControlItemEAN, Me.EmptySpaceItem41, Me.BLayoutControlItemWebObchody, Me.BLayoutControlItemNekontrolovatICO})
        Me.grpKategorizacia.Location = New System.Drawing.Point(0, 0)
        Me.grpKategorizacia.Name = "grpKategorizacia"
        Me.grpKategorizacia.OptionsItemText.TextToControlDistance = 5
        Me.grpKategorizacia.Size = New System.Drawing.Size(806, 197)
        Me.LayoutControlItem23.Control = Me.BLookUpDolezitost
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(187, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemKategoria1.Control = Me.BLookUpSkupina1
        resources.ApplyResources(Me.LayoutControlItemKategoria1, "LayoutControlItemKategoria1")
        Me.LayoutControlItemKategoria1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKategoria1.Name = "LayoutControlItemKategoria1"
        Me.LayoutControlItemKategoria1.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItemKategoria1.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemKategoria2.Control = Me.BLookUpSkupina2
        resources.ApplyResources(Me.LayoutControlItemKategoria2, "LayoutControlItemKategoria2")
        Me.LayoutControlItemKategoria2.Location = New System.Drawing.Point(187, 24)
        Me.LayoutControlItemKategoria2.Name = "LayoutControlItemKategoria2"
        Me.LayoutControlItemKategoria2.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItemKategoria2.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemKategoria3.Control = Me.BLookUpSkupina3
        resources.ApplyResources(Me.LayoutControlItemKategoria3, "LayoutControlItemKategoria3")
        Me.LayoutControlItemKategoria3.Location = New System.Drawing.Point(405, 24)
        Me.LayoutControlItemKategoria3.Name = "LayoutControlItemKategoria3"
        Me.LayoutControlItemKategoria3.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItemKategoria3.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem12.Control = Me.BLookUpPravnySubjekt
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(187, 48)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem49.Control = Me.BLookUpEditXpcPravnaForma
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(405, 48)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem13.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(593, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemOrgJed.Control = Me.BLookUpOrgJed
        resources.ApplyResources(Me.LayoutControlItemOrgJed, "LayoutControlItemOrgJed")
        Me.LayoutControlItemOrgJed.Location = New System.Drawing.Point(603, 24)
        Me.LayoutControlItemOrgJed.Name = "LayoutControlItemOrgJed"
        Me.LayoutControlItemOrgJed.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemOrgJed.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemSkupina.Control = Me.BLookUpSkupinaPartnerov
        resources.ApplyResources(Me.LayoutControlItemSkupina, "LayoutControlItemSkupina")
        Me.LayoutControlItemSkupina.Location = New System.Drawing.Point(603, 48)
        Me.LayoutControlItemSkupina.Name = "LayoutControlItemSkupina"
        Me.LayoutControlItemSkupina.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemSkupina.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem22.Control = Me.BLookUpTypOrganizacie
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem5.Control = Me.BLookUpStav
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(603, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemFyzickaOsoba.Control = Me.BLookUpEditXnoFyzickaOsoba
        resources.ApplyResources(Me.LayoutControlItemFyzickaOsoba, "LayoutControlItemFyzickaOsoba")
        Me.LayoutControlItemFyzickaOsoba.Location = New System.Drawing.Point(187, 72)
        Me.LayoutControlItemFyzickaOsoba.Name = "LayoutControlItemFyzickaOsoba"
        Me.LayoutControlItemFyzickaOsoba.Size = New System.Drawing.Size(208, 24)
        Me.LayoutControlItemFyzickaOsoba.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemTypPartnera.Control = Me.BLookUpEnumTypPartnera
        resources.ApplyResources(Me.LayoutControlItemTypPartnera, "LayoutControlItemTypPartnera")
        Me.LayoutControlItemTypPartnera.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemTypPartnera.Name = "LayoutControlItemTypPartnera"
        Me.LayoutControlItemTypPartnera.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItemTypPartnera.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem34.Control = Me.BCheckedComboBoxEditCinnosti
        Me.LayoutControlItem34.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(188, 24)
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem24.Control = Me.BLookUpZdroj
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(405, 72)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(395, 120)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(10, 24)
        Me.BLayoutControlItemWebObchod.Control = Me.BCheckEditWebObchod
        Me.BLayoutControlItemWebObchod.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemWebObchod.Name = "BLayoutControlItemWebObchod"
        Me.BLayoutControlItemWebObchod.Size = New System.Drawing.Size(177, 24)
        resources.ApplyResources(Me.BLayoutControlItemWebObchod, "BLayoutControlItemWebObchod")
        Me.BLayoutControlItemWebObchod.TextVisible = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(177, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(395, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(405, 96)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItemHS.Control = Me.BLookUpEditXnoHS
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(603, 72)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(203, 24)
        resources.ApplyResources(Me.BLayoutControlItemHS, "BLayoutControlItemHS")
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemNeplatny.Control = Me.BCheckEditNeplatny
        resources.ApplyResources(Me.LayoutControlItemNeplatny, "LayoutControlItemNeplatny")
        Me.LayoutControlItemNeplatny.Location = New System.Drawing.Point(603, 96)
        Me.LayoutControlItemNeplatny.Name = "LayoutControlItemNeplatny"
        Me.LayoutControlItemNeplatny.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItemNeplatny.TextVisible = False
        Me.LayoutControlItemEAN.Control = Me.BTextEditEAN
        resources.ApplyResources(Me.LayoutControlItemEAN, "LayoutControlItemEAN")
        Me.LayoutControlItemEAN.Location = New System.Drawing.Point(405, 120)
        Me.LayoutControlItemEAN.Name = "LayoutControlItemEAN"
        Me.LayoutControlItemEAN.Size = New System.Drawing.Size(401, 24)
        Me.LayoutControlItemEAN.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem41.Name = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(806, 53)
        Me.BLayoutControlItemWebObchody.Control = Me.BCheckedComboBoxEditWebObchody
        Me.BLayoutControlItemWebObchody.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemWebObchody.Name = "BLayoutControlItemWebObchody"
        Me.BLayoutControlItemWebObchody.Size = New System.Drawing.Size(395, 24)
        resources.ApplyResources(Me.BLayoutControlItemWebObchody, "BLayoutControlItemWebObchody")
        Me.BLayoutControlItemWebObchody.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItemNekontrolovatICO.Control = Me.BCheckEditNekontrolovatICO
        Me.BLayoutControlItemNekontrolovatICO.Location = New System.Drawing.Point(187, 96)
        Me.BLayoutControlItemNekontrolovatICO.Name = "BLayoutControlItemNekontrolovatICO"
        Me.BLayoutControlItemNekontrolovatICO.Size = New System.Drawing.Size(208, 24)
        Me.BLayoutControlItemNekontrolovatICO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemNekontrolovatICO.TextToControlDistance = 0
        Me.BLayoutControlItemNekontrolovatICO.TextVisible = False
        Me.grpOasis.AppearanceGroup.Font = CType(resources.GetObject("grpOasis.AppearanceGroup.Font"), System.Drawing.Font)
        Me.grpOasis.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.grpOasis, "grpOasis")
        Me.grpOasis.ExpandButtonVisible = True
        Me.grpOasis.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem2, Me.LayoutControlItem30, Me.LayoutControlItemSplatnost, Me.LayoutControlItem8, Me.LayoutControlItem47, Me.EmptySpaceItem10, Me.EmptySpaceItem25, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.EmptySpaceItem30, Me.EmptySpaceItem31, Me.EmptySpaceItem19, Me.BLayoutControlItemVlastnyBU, Me.BLayoutControlItem1, Me.EmptySpaceItem21, Me.BLayoutControlItemMena, Me.BLayoutControlItem2, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.EmptySpaceItem32, Me.BLayoutControlNezahrnatDoNorritec, Me.EmptySpaceItem26, Me.BLayoutControlItemParagraf68d, Me.BLayoutControlItemNeposielatUpomienky, Me.EmptySpaceItem42, Me.EmptySpaceItem29, Me.BLayoutControlItem12, Me.laySchvalovanieFD, Me.BLayoutControlItemFormaUhrady, Me.BLayoutControlItem18, Me.BLayoutControlItem19})
        Me.grpOasis.Location = New System.Drawing.Point(0, 0)
        Me.grpOasis.Name = "grpOasis"
        Me.grpOasis.OptionsItemText.TextToControlDistance = 5
        Me.grpOasis.Size = New System.Drawing.Size(806, 197)
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 58)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(806, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(170, 13)
        Me.LayoutControlItem30.Control = Me.BLookUpEditXnoHlBanUcet
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(400, 24)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItemSplatnost.Control = Me.BSpinEditSplatnost
        resources.ApplyResources(Me.LayoutControlItemSplatnost, "LayoutControlItemSplatnost")
        Me.LayoutControlItemSplatnost.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemSplatnost.Name = "LayoutControlItemSplatnost"
        Me.LayoutControlItemSplatnost.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItemSplatnost.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcDoprava
        Me.LayoutControlItem8.Location = New System.Drawing.Point(410, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(205, 24)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem47.Control = Me.BEnumGridLookUpEditVydavatZaCenu
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(200, 24)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(190, 24)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(10, 24)
        Me.LayoutControlItem37.Control = Me.BLookUpEditTypVE
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(190, 24)
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem38.Control = Me.BLookUpEditTypPE
        Me.LayoutControlItem38.Location = New System.Drawing.Point(200, 75)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem39.Control = Me.BLookUpEditTypOD
        Me.LayoutControlItem39.Location = New System.Drawing.Point(410, 75)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(205, 24)
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem40.Control = Me.BLookUpEditTypOV
        Me.LayoutControlItem40.Location = New System.Drawing.Point(625, 75)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(181, 24)
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(400, 75)
        Me.EmptySpaceItem30.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem30.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(615, 75)
        Me.EmptySpaceItem31.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem31.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(806, 10)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemVlastnyBU.Control = Me.BLookUpEditXpcVlastnyBU
        Me.BLayoutControlItemVlastnyBU.Location = New System.Drawing.Point(410, 0)
        Me.BLayoutControlItemVlastnyBU.Name = "BLayoutControlItemVlastnyBU"
        Me.BLayoutControlItemVlastnyBU.Size = New System.Drawing.Size(205, 24)
        resources.ApplyResources(Me.BLayoutControlItemVlastnyBU, "BLayoutControlItemVlastnyBU")
        Me.BLayoutControlItemVlastnyBU.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItem1.Control = Me.BLookUpEditDphVypocet
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(625, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(181, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(615, 24)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemMena.Control = Me.BLookUpEditXpcMena
        Me.BLayoutControlItemMena.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItemMena.Name = "BLayoutControlItemMena"
        Me.BLayoutControlItemMena.Size = New System.Drawing.Size(190, 24)
        resources.ApplyResources(Me.BLayoutControlItemMena, "BLayoutControlItemMena")
        Me.BLayoutControlItemMena.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItem2.Control = Me.BCheckEditDuplicitnyVS
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(496, 99)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(310, 24)
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextToControlDistance = 0
        Me.BLayoutControlItem2.TextVisible = False
        Me.BLayoutControlItem7.Control = Me.BCheckEditLenPrednastavenyTyp
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(200, 99)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItem7.TextVisible = False
        Me.BLayoutControlItem8.Control = Me.BLookUpEditUcet
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(625, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(181, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(81, 13)
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(615, 0)
        Me.EmptySpaceItem32.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem32.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlNezahrnatDoNorritec.Control = Me.BCheckEditNedavatDoPrikazuGlobalne
        Me.BLayoutControlNezahrnatDoNorritec.Location = New System.Drawing.Point(496, 123)
        Me.BLayoutControlNezahrnatDoNorritec.Name = "BLayoutControlNezahrnatDoNorritec"
        Me.BLayoutControlNezahrnatDoNorritec.Size = New System.Drawing.Size(310, 24)
        Me.BLayoutControlNezahrnatDoNorritec.TextVisible = False
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(486, 99)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemParagraf68d.Control = Me.BCheckEditParagraf68d
        Me.BLayoutControlItemParagraf68d.Location = New System.Drawing.Point(200, 123)
        Me.BLayoutControlItemParagraf68d.Name = "BLayoutControlItemParagraf68d"
        Me.BLayoutControlItemParagraf68d.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItemParagraf68d.TextVisible = False
        Me.BLayoutControlItemNeposielatUpomienky.Control = Me.BCheckEditNeposielatUpomienky
        Me.BLayoutControlItemNeposielatUpomienky.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItemNeposielatUpomienky.Name = "BLayoutControlItemNeposielatUpomienky"
        Me.BLayoutControlItemNeposielatUpomienky.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItemNeposielatUpomienky.TextVisible = False
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(400, 147)
        Me.EmptySpaceItem42.Name = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(96, 50)
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(190, 75)
        Me.EmptySpaceItem29.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem12.Control = Me.BCheckEditPosielatFakturyElektronicky
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItem12.TextVisible = False
        Me.laySchvalovanieFD.Control = Me.BLookUpEditXpcSchvalovanieFD
        Me.laySchvalovanieFD.Location = New System.Drawing.Point(200, 147)
        Me.laySchvalovanieFD.Name = "laySchvalovanieFD"
        Me.laySchvalovanieFD.Size = New System.Drawing.Size(200, 24)
        resources.ApplyResources(Me.laySchvalovanieFD, "laySchvalovanieFD")
        Me.laySchvalovanieFD.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItemFormaUhrady.Control = Me.BImageComboBoxEditFormaUhrady
        resources.ApplyResources(Me.BLayoutControlItemFormaUhrady, "BLayoutControlItemFormaUhrady")
        Me.BLayoutControlItemFormaUhrady.Location = New System.Drawing.Point(496, 147)
        Me.BLayoutControlItemFormaUhrady.Name = "BLayoutControlItemFormaUhrady"
        Me.BLayoutControlItemFormaUhrady.Size = New System.Drawing.Size(310, 50)
        Me.BLayoutControlItemFormaUhrady.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItem18.Control = Me.BTextEditUMR
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 171)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(200, 26)
        resources.ApplyResources(Me.BLayoutControlItem18, "BLayoutControlItem18")
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(67, 13)
        Me.BLayoutControlItem18.TextToControlDistance = 5
        Me.BLayoutControlItem19.Control = Me.BDateEditDatumMandatu
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(200, 171)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(200, 26)
        resources.ApplyResources(Me.BLayoutControlItem19, "BLayoutControlItem19")
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(81, 13)
        Me.grpZlavyKredity.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem4, Me.LayoutControlItem20, Me.LayoutControlItem19, Me.LayoutControlItem48, Me.EmptySpaceItem4, Me.EmptySpaceItem9, Me.EmptySpaceItem22, Me.EmptySpaceItem23, Me.EmptySpaceItem24, Me.LayoutControlItemPrekroceny, Me.BLayoutControlItemZakazPredajFA, Me.EmptySpaceItem20, Me.LayoutControlItemDniPoSpl, Me.BLayoutControlItemPripocitajNevybaveneObj, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.LayoutControlItemKredit, Me.LayoutControlItemKreditNevysporiadaneZalohy, Me.SimpleLabelItem1, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.SimpleLabelItem3, Me.BEmptySpaceItem1, Me.BLayoutControlItem16, Me.BLayoutControlItem17})
        Me.grpZlavyKredity.Location = New System.Drawing.Point(0, 0)
        Me.grpZlavyKredity.Name = "grpZlavyKredity"
        Me.grpZlavyKredity.Size = New System.Drawing.Size(806, 197)
        resources.ApplyResources(Me.grpZlavyKredity, "grpZlavyKredity")
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(54, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(33, 13)
        Me.LayoutControlItem20.Control = Me.BSpinEditZlavaOdberatela
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(219, 26)
        Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem20.TextToControlDistance = 5
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoObratZlava
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(229, 17)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(249, 26)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem48.Control = Me.BSimpleButtonZlavy
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(488, 17)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(216, 26)
        Me.LayoutControlItem48.TextVisible = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 43)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(806, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(54, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(752, 17)
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(704, 17)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(102, 26)
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(219, 17)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(478, 17)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemPrekroceny.Control = Me.BSpinEditPrekrocenyKredit
        resources.ApplyResources(Me.LayoutControlItemPrekroceny, "LayoutControlItemPrekroceny")
        Me.LayoutControlItemPrekroceny.Location = New System.Drawing.Point(490, 77)
        Me.LayoutControlItemPrekroceny.Name = "LayoutControlItemPrekroceny"
        Me.LayoutControlItemPrekroceny.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItemPrekroceny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemPrekroceny.TextSize = New System.Drawing.Size(156, 13)
        Me.LayoutControlItemPrekroceny.TextToControlDistance = 5
        Me.BLayoutControlItemZakazPredajFA.Control = Me.BCheckEditZakazPredajFA
        Me.BLayoutControlItemZakazPredajFA.Location = New System.Drawing.Point(0, 53)
        Me.BLayoutControlItemZakazPredajFA.Name = "BLayoutControlItemZakazPredajFA"
        Me.BLayoutControlItemZakazPredajFA.Size = New System.Drawing.Size(229, 24)
        Me.BLayoutControlItemZakazPredajFA.TextVisible = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(691, 53)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(115, 24)
    End Sub
End Class
End Namespace
