Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
    Inherits EditDokladExterny

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVE))
        Me.LayoutKS2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutKS2.Size = New System.Drawing.Size(261, 24)
        Me.LayoutKS2.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem3.Control = Me.BTextEditPopis
        Me.LayoutControlItem3.Location = New System.Drawing.Point(489, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(626, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem13.Control = Me.BLookUpEditKat1
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(73, 13)
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(261, 0)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 144)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(479, 0)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(10, 183)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(789, 0)
        Me.EmptySpaceItem25.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem8.Control = Me.BTextEditCisloPreKV
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(271, 24)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(208, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemCisloBalika.Control = Me.BTextEditCisloBalika
        Me.BLayoutControlItemCisloBalika.Location = New System.Drawing.Point(489, 96)
        Me.BLayoutControlItemCisloBalika.Name = "BLayoutControlItemCisloBalika"
        Me.BLayoutControlItemCisloBalika.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemCisloBalika.Size = New System.Drawing.Size(300, 24)
        resources.ApplyResources(Me.BLayoutControlItemCisloBalika, "BLayoutControlItemCisloBalika")
        Me.BLayoutControlItemCisloBalika.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemPanelOsoba.Control = Me.UPanelOsobaPrijemca
        resources.ApplyResources(Me.BLayoutControlItemPanelOsoba, "BLayoutControlItemPanelOsoba")
        Me.BLayoutControlItemPanelOsoba.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItemPanelOsoba.Name = "BLayoutControlItemPanelOsoba"
        Me.BLayoutControlItemPanelOsoba.Size = New System.Drawing.Size(479, 122)
        Me.BLayoutControlItemPanelOsoba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPanelOsoba.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItemPanelOsoba.TextSize = New System.Drawing.Size(138, 13)
        Me.BLayoutControlItemPanelOsoba.TextToControlDistance = 5
        Me.LayoutControlItem12.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(489, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem14.Control = Me.BLookUpEditVytvorilFA
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(799, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.Control = Me.BCalcEditSumaDobierkyPrePrepravu
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.Location = New System.Drawing.Point(799, 72)
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.Name = "BLayoutControlItemSumaDobierkyPrePrepravu"
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.BLayoutControlItemSumaDobierkyPrePrepravu, "BLayoutControlItemSumaDobierkyPrePrepravu")
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.TextSize = New System.Drawing.Size(136, 13)
        Me.BLayoutControlItemSumaDobierkyPrePrepravu.TextToControlDistance = 5
        Me.BLayoutControlItemPacketaVydajneMiesto.Control = Me.BTextEditPacketaVydajneMiesto
        Me.BLayoutControlItemPacketaVydajneMiesto.Location = New System.Drawing.Point(799, 96)
        Me.BLayoutControlItemPacketaVydajneMiesto.Name = "BLayoutControlItemPacketaVydajneMiesto"
        Me.BLayoutControlItemPacketaVydajneMiesto.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPacketaVydajneMiesto.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.BLayoutControlItemPacketaVydajneMiesto, "BLayoutControlItemPacketaVydajneMiesto")
        Me.BLayoutControlItemPacketaVydajneMiesto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPacketaVydajneMiesto.TextSize = New System.Drawing.Size(114, 13)
        Me.BLayoutControlItemPacketaVydajneMiesto.TextToControlDistance = 5
        Me.BLayoutControlItemPlocha.Control = Me.BCalcEditPlocha
        Me.BLayoutControlItemPlocha.Location = New System.Drawing.Point(271, 48)
        Me.BLayoutControlItemPlocha.Name = "BLayoutControlItemPlocha"
        Me.BLayoutControlItemPlocha.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPlocha.Size = New System.Drawing.Size(208, 24)
        resources.ApplyResources(Me.BLayoutControlItemPlocha, "BLayoutControlItemPlocha")
        Me.BLayoutControlItemPlocha.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem26.Control = Me.BCalcEditCelkovaHmotnost
        Me.LayoutControlItem26.Location = New System.Drawing.Point(271, 96)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(208, 24)
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem27.Control = Me.BCalcEditCelkovyObjem
        Me.LayoutControlItem27.Location = New System.Drawing.Point(271, 72)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(208, 24)
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItem10.Control = Me.BCheckEditZadatVelicinyManualne
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(271, 120)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(208, 24)
        Me.BLayoutControlItem10.TextVisible = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(479, 183)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 83)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemEmailExp.Control = Me.BImageComboBoxEditEmaillExp
        Me.BLayoutControlItemEmailExp.Location = New System.Drawing.Point(489, 178)
        Me.BLayoutControlItemEmailExp.Name = "BLayoutControlItemEmailExp"
        Me.BLayoutControlItemEmailExp.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemEmailExp.Size = New System.Drawing.Size(300, 24)
        resources.ApplyResources(Me.BLayoutControlItemEmailExp, "BLayoutControlItemEmailExp")
        Me.BLayoutControlItemEmailExp.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem6.Control = Me.BTextEditVS
        Me.LayoutControlItem6.Location = New System.Drawing.Point(271, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(208, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem4.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemPocetBalikov.Control = Me.BTextEditPocetBalikov
        Me.BLayoutControlItemPocetBalikov.Location = New System.Drawing.Point(489, 72)
        Me.BLayoutControlItemPocetBalikov.Name = "BLayoutControlItemPocetBalikov"
        Me.BLayoutControlItemPocetBalikov.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemPocetBalikov.Size = New System.Drawing.Size(300, 24)
        resources.ApplyResources(Me.BLayoutControlItemPocetBalikov, "BLayoutControlItemPocetBalikov")
        Me.BLayoutControlItemPocetBalikov.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemDpdZvozovaAdresa.Control = Me.BComboBoxEditDpdZvozovaAdresa
        Me.BLayoutControlItemDpdZvozovaAdresa.Location = New System.Drawing.Point(799, 120)
        Me.BLayoutControlItemDpdZvozovaAdresa.Name = "BLayoutControlItemDpdZvozovaAdresa"
        Me.BLayoutControlItemDpdZvozovaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemDpdZvozovaAdresa.Size = New System.Drawing.Size(316, 24)
        resources.ApplyResources(Me.BLayoutControlItemDpdZvozovaAdresa, "BLayoutControlItemDpdZvozovaAdresa")
        Me.BLayoutControlItemDpdZvozovaAdresa.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDpdZvozovaAdresa.TextSize = New System.Drawing.Size(114, 13)
        Me.BLayoutControlItemDpdZvozovaAdresa.TextToControlDistance = 5
        Me.layDpdBankID.Control = Me.BComboBoxEditDpdBankID
        resources.ApplyResources(Me.layDpdBankID, "layDpdBankID")
        Me.layDpdBankID.Location = New System.Drawing.Point(489, 120)
        Me.layDpdBankID.Name = "layDpdBankID"
        Me.layDpdBankID.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layDpdBankID.Size = New System.Drawing.Size(300, 24)
        Me.layDpdBankID.TextSize = New System.Drawing.Size(73, 13)
        resources.ApplyResources(Me.layoutRozvozGroup, "layoutRozvozGroup")
        Me.layoutRozvozGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutRozvoz, Me.layoutLinka, Me.layoutPoradie, Me.LayoutControlItem30, Me.LayoutControlItem29, Me.LayoutControlItem31, Me.LayoutControlItem28})
        Me.layoutRozvozGroup.Location = New System.Drawing.Point(799, 154)
        Me.layoutRozvozGroup.Name = "layoutRozvozGroup"
        Me.layoutRozvozGroup.Size = New System.Drawing.Size(316, 112)
        Me.layoutRozvozGroup.TextVisible = False
        Me.layoutRozvoz.Control = Me.BTextEditRozvozVarA
        resources.ApplyResources(Me.layoutRozvoz, "layoutRozvoz")
        Me.layoutRozvoz.Location = New System.Drawing.Point(0, 50)
        Me.layoutRozvoz.Name = "layoutRozvoz"
        Me.layoutRozvoz.Size = New System.Drawing.Size(118, 56)
        Me.layoutRozvoz.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutRozvoz.TextSize = New System.Drawing.Size(35, 13)
        Me.layoutRozvoz.TextToControlDistance = 5
        Me.layoutLinka.Control = Me.BTextEditLinkaVarA
        resources.ApplyResources(Me.layoutLinka, "layoutLinka")
        Me.layoutLinka.Location = New System.Drawing.Point(118, 50)
        Me.layoutLinka.Name = "layoutLinka"
        Me.layoutLinka.Size = New System.Drawing.Size(90, 56)
        Me.layoutLinka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutLinka.TextSize = New System.Drawing.Size(24, 13)
        Me.layoutLinka.TextToControlDistance = 5
        Me.layoutPoradie.Control = Me.BCalcEditPoradieVarA
        resources.ApplyResources(Me.layoutPoradie, "layoutPoradie")
        Me.layoutPoradie.Location = New System.Drawing.Point(208, 50)
        Me.layoutPoradie.Name = "layoutPoradie"
        Me.layoutPoradie.Size = New System.Drawing.Size(102, 56)
        Me.layoutPoradie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layoutPoradie.TextSize = New System.Drawing.Size(36, 13)
        Me.layoutPoradie.TextToControlDistance = 5
        Me.LayoutControlItem30.Control = Me.BTextEditRozvoz
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(280, 26)
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem29.Control = Me.BSimpleButtonRozvoz
        Me.LayoutControlItem29.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(30, 26)
        Me.LayoutControlItem29.TextVisible = False
        Me.LayoutControlItem31.Control = Me.BTextEditDatRoz
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(169, 24)
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem28.Control = Me.BCalcEditTrvanieVykladky
        Me.LayoutControlItem28.Location = New System.Drawing.Point(169, 26)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(141, 24)
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(73, 13)
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(489, 144)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(300, 10)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(789, 72)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 194)
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(799, 144)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(316, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(489, 256)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(300, 10)
        Me.LayoutControlItem7.Control = Me.BSearchLookUpPartner
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemNeevidovatDSN.Control = Me.BCheckEditNeevidovatDSN
        Me.BLayoutControlItemNeevidovatDSN.Location = New System.Drawing.Point(799, 24)
        Me.BLayoutControlItemNeevidovatDSN.Name = "BLayoutControlItemNeevidovatDSN"
        Me.BLayoutControlItemNeevidovatDSN.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemNeevidovatDSN.Size = New System.Drawing.Size(316, 24)
        Me.BLayoutControlItemNeevidovatDSN.TextVisible = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(789, 24)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlOsoba.Control = Me.BSearchLookUpEditLinqOsoba
        Me.BLayoutControlOsoba.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlOsoba.Name = "BLayoutControlOsoba"
        Me.BLayoutControlOsoba.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlOsoba.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.BLayoutControlOsoba, "BLayoutControlOsoba")
        Me.BLayoutControlOsoba.TextSize = New System.Drawing.Size(73, 13)
        Me.layVlastnaAdresa.Control = Me.BLookUpEditXnoVlastnaAdresa
        Me.layVlastnaAdresa.Location = New System.Drawing.Point(0, 120)
        Me.layVlastnaAdresa.Name = "layVlastnaAdresa"
        Me.layVlastnaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layVlastnaAdresa.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.layVlastnaAdresa, "layVlastnaAdresa")
        Me.layVlastnaAdresa.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItemZapisatDoPosty.Control = Me.BCheckEditZapisatDoPosty
        Me.BLayoutControlItemZapisatDoPosty.Location = New System.Drawing.Point(489, 154)
        Me.BLayoutControlItemZapisatDoPosty.Name = "BLayoutControlItemZapisatDoPosty"
        Me.BLayoutControlItemZapisatDoPosty.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemZapisatDoPosty.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemZapisatDoPosty.TextVisible = False
        Me.BLayoutControlItemTopTrans.Control = Me.BCheckEditTopTrans
        Me.BLayoutControlItemTopTrans.Location = New System.Drawing.Point(489, 202)
        Me.BLayoutControlItemTopTrans.Name = "BLayoutControlItemTopTrans"
        Me.BLayoutControlItemTopTrans.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemTopTrans.Size = New System.Drawing.Size(300, 24)
        Me.BLayoutControlItemTopTrans.TextVisible = False
        Me.BLayoutControlItem15.Control = Me.BCheckEditNezobrazitSkener
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(489, 226)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(300, 30)
        Me.BLayoutControlItem15.TextVisible = False
        Me.LayoutControlGroupIntrastat.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.BLayoutControlItem1, Me.BLayoutControlItem7, Me.BLayoutControlItem3, Me.EmptySpaceItem13, Me.BLayoutControlItem5, Me.LayoutControlItem1, Me.EmptySpaceItem19, Me.BEmptySpaceItem2, Me.BLayoutControlItemClenskyStatEU, Me.LayoutControlIintrastatNezaradit, Me.BLayoutControlItemIntrastatObdobie})
        Me.LayoutControlGroupIntrastat.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupIntrastat.Name = "LayoutControlGroupIntrastat"
        Me.LayoutControlGroupIntrastat.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupIntrastat.Size = New System.Drawing.Size(1115, 266)
        resources.ApplyResources(Me.LayoutControlGroupIntrastat, "LayoutControlGroupIntrastat")
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcIntraDruhObchodu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(456, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXpcDopravaIntrastat
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(456, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItem7.Control = Me.BTextEditClenskyStat
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(202, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXpcIntraRegion
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(202, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(254, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(73, 13)
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(1115, 170)
        Me.BLayoutControlItem5.Control = Me.BLookUpEditXpcIntraDodacie
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(456, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(92, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcKrajinaPovodu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(466, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(456, 0)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(466, 48)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(649, 48)
        Me.BLayoutControlItemClenskyStatEU.Control = Me.BLookUpEditXpcClenskyStatEU
        resources.ApplyResources(Me.BLayoutControlItemClenskyStatEU, "BLayoutControlItemClenskyStatEU")
        Me.BLayoutControlItemClenskyStatEU.Location = New System.Drawing.Point(698, 24)
        Me.BLayoutControlItemClenskyStatEU.Name = "BLayoutControlItemClenskyStatEU"
        Me.BLayoutControlItemClenskyStatEU.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemClenskyStatEU.Size = New System.Drawing.Size(417, 24)
        Me.BLayoutControlItemClenskyStatEU.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlIintrastatNezaradit.Control = Me.BCheckEditIntrastatNezaradit
        resources.ApplyResources(Me.LayoutControlIintrastatNezaradit, "LayoutControlIintrastatNezaradit")
        Me.LayoutControlIintrastatNezaradit.Location = New System.Drawing.Point(698, 0)
        Me.LayoutControlIintrastatNezaradit.Name = "LayoutControlIintrastatNezaradit"
        Me.LayoutControlIintrastatNezaradit.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlIintrastatNezaradit.Size = New System.Drawing.Size(417, 24)
        Me.LayoutControlIintrastatNezaradit.TextVisible = False
        Me.BLayoutControlItemIntrastatObdobie.Control = Me.BTextEditIntrastatObdobie
        resources.ApplyResources(Me.BLayoutControlItemIntrastatObdobie, "BLayoutControlItemIntrastatObdobie")
        Me.BLayoutControlItemIntrastatObdobie.Location = New System.Drawing.Point(466, 24)
        Me.BLayoutControlItemIntrastatObdobie.Name = "BLayoutControlItemIntrastatObdobie"
        Me.BLayoutControlItemIntrastatObdobie.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemIntrastatObdobie.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItemIntrastatObdobie.TextSize = New System.Drawing.Size(73, 13)
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.True
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 316)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(1139, 10)
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(649, 60)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(74, 30)
        resources.ApplyResources(Me.BarButtonItemRozvozy, "BarButtonItemRozvozy")
        Me.BarButtonItemRozvozy.Id = 19
        Me.BarButtonItemRozvozy.ImageOptions.Image = My.Resources.Resources.delivery_add
        Me.BarButtonItemRozvozy.Name = "BarButtonItemRozvozy"
        resources.ApplyResources(Me.BarButtonItemPohladavky, "BarButtonItemPohladavky")
        Me.BarButtonItemPohladavky.Id = 19
        Me.BarButtonItemPohladavky.Name = "BarButtonItemPohladavky"
        Me.XpCollectionSun1.FilterCriteria = Nothing
        Me.XpCollectionSun1.FixCriteria = Nothing
        Me.XpCollectionSun1.iCriteria = Nothing
        Me.XpCollectionSun1.iPrehladFixCriteria = Nothing
        Me.XpCollectionSun1.iTypZobrazenejAgendy = ""
        Me.XpCollectionSun1.NazovKolekcie = ""
        Me.XpCollectionSun1.NoSecurity = False
        Me.XpCollectionSun1.OldFilter = Nothing
        Me.XpCollectionSun1.PrehladFixCriteria = Nothing
        Me.XpCollectionSun1.Recyklovane = Nothing
        Me.XpCollectionSun1.SecurityOn = False
        resources.ApplyResources(Me.BarButtonZobrazitZbernuFA, "BarButtonZobrazitZbernuFA")
        Me.BarButtonZobrazitZbernuFA.Id = 19
        Me.BarButtonZobrazitZbernuFA.Name = "BarButtonZobrazitZbernuFA"
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(723, 243)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(392, 33)
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVE"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDodania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDodania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCasNarocnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKontroloval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditChystal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCennikyOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditEdiExpImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepocitatPenale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNepocitatPenale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcOrgJednotka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVlastnaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditEmaillExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTopTrans.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZadatVelicinyManualne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPacketaVydajneMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditDpdZvozovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSumaDobierkyPrePrepravu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapisatDoPosty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloBalika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPreKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetBalikov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditClenskyStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcIntraDodacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcIntraDruhObchodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcIntraRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDopravaIntrastat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDph68D.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
End Namespace
