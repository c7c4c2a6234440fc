Partial Class EditTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypDokladu))
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(213, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(21, 24)
        '
        'BLayoutControlZakazShop
        '
        Me.BLayoutControlZakazShop.Control = Me.BCheckEditZakazCezShop
        Me.BLayoutControlZakazShop.Location = New System.Drawing.Point(0, 564)
        Me.BLayoutControlZakazShop.Name = "BLayoutControlZakazShop"
        Me.BLayoutControlZakazShop.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlZakazShop.TextVisible = False
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(245, 564)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(101, 48)
        '
        'layNepovolitDL
        '
        Me.layNepovolitDL.Control = Me.BCheckEditNepovolitDL
        Me.layNepovolitDL.Location = New System.Drawing.Point(0, 202)
        Me.layNepovolitDL.Name = "layNepovolitDL"
        Me.layNepovolitDL.Size = New System.Drawing.Size(154, 48)
        Me.layNepovolitDL.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(346, 458)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 154)
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(0, 612)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(755, 109)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditLenNajcastejsie
        Me.LayoutControlItem3.Location = New System.Drawing.Point(356, 458)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemNeuplatnovatRezimDphKomodita
        '
        Me.BLayoutControlItemNeuplatnovatRezimDphKomodita.Control = Me.BCheckEditNeuplatnovatRezimDphKomodita
        Me.BLayoutControlItemNeuplatnovatRezimDphKomodita.Location = New System.Drawing.Point(356, 482)
        Me.BLayoutControlItemNeuplatnovatRezimDphKomodita.Name = "BLayoutControlItemNeuplatnovatRezimDphKomodita"
        Me.BLayoutControlItemNeuplatnovatRezimDphKomodita.Size = New System.Drawing.Size(399, 24)
        Me.BLayoutControlItemNeuplatnovatRezimDphKomodita.TextVisible = False
        '
        'lciInaPohladavkaZavazok
        '
        Me.lciInaPohladavkaZavazok.Control = Me.BCheckEditSaldoInaPohladavkaZavazok
        Me.lciInaPohladavkaZavazok.Location = New System.Drawing.Point(0, 540)
        Me.lciInaPohladavkaZavazok.Name = "lciInaPohladavkaZavazok"
        Me.lciInaPohladavkaZavazok.Size = New System.Drawing.Size(346, 24)
        Me.lciInaPohladavkaZavazok.TextVisible = False
        Me.lciInaPohladavkaZavazok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItemVirtualnyDoklad
        '
        Me.BLayoutControlItemVirtualnyDoklad.Control = Me.BCheckEditVirtualnyDoklad
        Me.BLayoutControlItemVirtualnyDoklad.Location = New System.Drawing.Point(0, 588)
        Me.BLayoutControlItemVirtualnyDoklad.Name = "BLayoutControlItemVirtualnyDoklad"
        Me.BLayoutControlItemVirtualnyDoklad.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemVirtualnyDoklad.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNepozivat
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 745)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(755, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'layNeuctovatUhradyFa
        '
        Me.layNeuctovatUhradyFa.Control = Me.BCheckEditNeuctovatUhradyFa
        Me.layNeuctovatUhradyFa.Location = New System.Drawing.Point(356, 178)
        Me.layNeuctovatUhradyFa.Name = "layNeuctovatUhradyFa"
        Me.layNeuctovatUhradyFa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.layNeuctovatUhradyFa.Size = New System.Drawing.Size(216, 24)
        resources.ApplyResources(Me.layNeuctovatUhradyFa, "layNeuctovatUhradyFa")
        Me.layNeuctovatUhradyFa.TextVisible = False
        '
        'BLayoutControlItemCPvlastna
        '
        Me.BLayoutControlItemCPvlastna.Control = Me.BCheckEditCPvlastna
        Me.BLayoutControlItemCPvlastna.Location = New System.Drawing.Point(0, 721)
        Me.BLayoutControlItemCPvlastna.Name = "BLayoutControlItemCPvlastna"
        Me.BLayoutControlItemCPvlastna.Size = New System.Drawing.Size(755, 24)
        Me.BLayoutControlItemCPvlastna.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditUplPrenosDP
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(356, 506)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(399, 24)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'laySpecialnyUcet
        '
        Me.laySpecialnyUcet.Control = Me.BLookUpEditSpecialnyUcet
        resources.ApplyResources(Me.laySpecialnyUcet, "laySpecialnyUcet")
        Me.laySpecialnyUcet.Location = New System.Drawing.Point(0, 313)
        Me.laySpecialnyUcet.Name = "laySpecialnyUcet"
        Me.laySpecialnyUcet.Size = New System.Drawing.Size(276, 24)
        Me.laySpecialnyUcet.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.laySpecialnyUcet.TextSize = New System.Drawing.Size(120, 13)
        Me.laySpecialnyUcet.TextToControlDistance = 5
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(276, 313)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(479, 48)
        '
        'BEmptySpaceItemSpecialneUctoUdaje
        '
        Me.BEmptySpaceItemSpecialneUctoUdaje.Location = New System.Drawing.Point(0, 250)
        Me.BEmptySpaceItemSpecialneUctoUdaje.Name = "BEmptySpaceItemSpecialneUctoUdaje"
        Me.BEmptySpaceItemSpecialneUctoUdaje.Size = New System.Drawing.Size(755, 63)
        '
        'laySpecialnyDruhUctDokl
        '
        Me.laySpecialnyDruhUctDokl.Control = Me.BLookUpEditSpecDruhUctDokl
        resources.ApplyResources(Me.laySpecialnyDruhUctDokl, "laySpecialnyDruhUctDokl")
        Me.laySpecialnyDruhUctDokl.Location = New System.Drawing.Point(0, 337)
        Me.laySpecialnyDruhUctDokl.Name = "laySpecialnyDruhUctDokl"
        Me.laySpecialnyDruhUctDokl.Size = New System.Drawing.Size(276, 24)
        Me.laySpecialnyDruhUctDokl.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.laySpecialnyDruhUctDokl.TextSize = New System.Drawing.Size(121, 13)
        Me.laySpecialnyDruhUctDokl.TextToControlDistance = 5
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.SplitterItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(755, 769)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem16.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.RtFpanelVrchny
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(755, 381)
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem17.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.RtFpanelSpodny
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 391)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(755, 378)
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(80, 13)
        '
        'SplitterItem1
        '
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 381)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(755, 10)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZamestnanec, Me.EmptySpaceItem12, Me.LayoutLayoutProtiTypCP_FA, Me.LayoutControlItemOrganizacia, Me.LayoutControlItemZariadenia, Me.LayoutControlItemMailDL, Me.LayoutControlItemMailFA, Me.BLayoutControlItemReportDL, Me.BLayoutControlItemReportFA, Me.BLayoutControlItemZaokruhlovanie, Me.BLayoutControlItemZaokruhlovanieCM, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.EmptySpaceItem13, Me.LayoutProtiTypObjFa, Me.BLayoutControlItemFormaUhrady, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.EmptySpaceItem14, Me.LayoutControlItemVlastneicdph, Me.EmptySpaceItem16, Me.LayoutLayoutProtiTypCP_OBJ, Me.BLayoutControlItemMena, Me.EmptySpaceItem7, Me.EmptySpaceItem18, Me.BLayoutControlItemZakladnaSadzba, Me.BLayoutControlItem2, Me.SimpleLabelItem6, Me.EmptySpaceItem22, Me.layNeponukatDoPreddavkov, Me.layPriUhradeGenerovatZavazok, Me.BLayoutControlZakazGenerovatDL, Me.EmptySpaceItem25, Me.BLayoutControlZakazGenerovatDLFA, Me.BLayoutNeuplatnitSpotrebnuDan, Me.BLayoutControlItem3, Me.layNemenitVydajPodlaKomponentara, Me.BLayoutControlItemOSSstat, Me.BLayoutControlItemMenoPreMail, Me.BLayoutControlItemMailovaAdresa, Me.SimpleLabelItemOdosielatel, Me.EmptySpaceItem11, Me.BEmptySpaceItem5, Me.layVlastnyBU, Me.laySchvalovanie, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.layZaraditDoMajetku, Me.layVyraditzMajetku, Me.layZaokruhlovanieDoklad, Me.layZaokruhlovanieDokladCM, Me.EmptySpaceItem15, Me.lblZaokruhlenieDokladu, Me.BLayoutControlItemZnizenaSadzba, Me.lblZaokruhlenieDokladuCM, Me.BEmptySpaceItem1, Me.BLayoutControlItemPercentoSkonta, Me.BLayoutControlItemPriUhradeXDni, Me.BEmptySpaceItem2, Me.BLayoutControlItemNeulozitDokladBezNapojeniaNaObjednavku, Me.layPoVybaveniObjMoznostZmenitOrg, Me.layNapocitatDoBilancie, Me.BLayoutControlItemSkontoDatum, Me.BEmptySpaceItem3, Me.layVlastnaAdresa, Me.EmptySpaceItem10, Me.BLayoutControlItemBlockySkenovanie, Me.BLayoutControlItem25ods6, Me.layPriUkladaniDokladuNerobitPrepocetSkladu, Me.BEmptySpaceItemMedziNapojNaObjAPrepocetSkladu, Me.layObjNerobitRezervaciu, Me.BLayoutControlItemTrvalaObjednavka, Me.BEmptySpaceItem7, Me.layZaokruhlitBlocekPodlaFenrevel})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(755, 769)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        '
        'LayoutControlItemZamestnanec
        '
        Me.LayoutControlItemZamestnanec.Control = Me.BCheckEditZamestnanec
        Me.LayoutControlItemZamestnanec.Location = New System.Drawing.Point(0, 362)
        Me.LayoutControlItemZamestnanec.Name = "LayoutControlItemZamestnanec"
        Me.LayoutControlItemZamestnanec.Size = New System.Drawing.Size(361, 24)
        Me.LayoutControlItemZamestnanec.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 352)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutLayoutProtiTypCP_FA
        '
        Me.LayoutLayoutProtiTypCP_FA.Control = Me.BLookUpEditCP_FA
        Me.LayoutLayoutProtiTypCP_FA.Location = New System.Drawing.Point(371, 270)
        Me.LayoutLayoutProtiTypCP_FA.Name = "LayoutLayoutProtiTypCP_FA"
        Me.LayoutLayoutProtiTypCP_FA.Size = New System.Drawing.Size(384, 24)
        resources.ApplyResources(Me.LayoutLayoutProtiTypCP_FA, "LayoutLayoutProtiTypCP_FA")
        Me.LayoutLayoutProtiTypCP_FA.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItemOrganizacia
        '
        Me.LayoutControlItemOrganizacia.Control = Me.BCheckEditOrganizacia
        Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 386)
        Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
        Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(361, 24)
        Me.LayoutControlItemOrganizacia.TextVisible = False
        '
        'LayoutControlItemZariadenia
        '
        Me.LayoutControlItemZariadenia.Control = Me.BCheckEditZariadenie
        Me.LayoutControlItemZariadenia.Location = New System.Drawing.Point(0, 410)
        Me.LayoutControlItemZariadenia.Name = "LayoutControlItemZariadenia"
        Me.LayoutControlItemZariadenia.Size = New System.Drawing.Size(361, 24)
        Me.LayoutControlItemZariadenia.TextVisible = False
        '
        'LayoutControlItemMailDL
        '
        Me.LayoutControlItemMailDL.Control = Me.BLookUpEditSablona1
        resources.ApplyResources(Me.LayoutControlItemMailDL, "LayoutControlItemMailDL")
        Me.LayoutControlItemMailDL.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemMailDL.Name = "LayoutControlItemMailDL"
        Me.LayoutControlItemMailDL.Size = New System.Drawing.Size(361, 24)
        Me.LayoutControlItemMailDL.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlItemMailFA
        '
        Me.LayoutControlItemMailFA.Control = Me.BLookUpEditSablona2
        resources.ApplyResources(Me.LayoutControlItemMailFA, "LayoutControlItemMailFA")
        Me.LayoutControlItemMailFA.Location = New System.Drawing.Point(371, 17)
        Me.LayoutControlItemMailFA.Name = "LayoutControlItemMailFA"
        Me.LayoutControlItemMailFA.Size = New System.Drawing.Size(384, 24)
        Me.LayoutControlItemMailFA.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemReportDL
        '
        Me.BLayoutControlItemReportDL.Control = Me.BEditReport1
        Me.BLayoutControlItemReportDL.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemReportDL.Name = "BLayoutControlItemReportDL"
        Me.BLayoutControlItemReportDL.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.BLayoutControlItemReportDL, "BLayoutControlItemReportDL")
        Me.BLayoutControlItemReportDL.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemReportFA
        '
        Me.BLayoutControlItemReportFA.Control = Me.BEditReport2
        resources.ApplyResources(Me.BLayoutControlItemReportFA, "BLayoutControlItemReportFA")
        Me.BLayoutControlItemReportFA.Location = New System.Drawing.Point(371, 41)
        Me.BLayoutControlItemReportFA.Name = "BLayoutControlItemReportFA"
        Me.BLayoutControlItemReportFA.Size = New System.Drawing.Size(384, 24)
        Me.BLayoutControlItemReportFA.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemZaokruhlovanie
        '
        Me.BLayoutControlItemZaokruhlovanie.Control = Me.BImageComboBoxEditZaokruhlovanie
        Me.BLayoutControlItemZaokruhlovanie.Location = New System.Drawing.Point(0, 174)
        Me.BLayoutControlItemZaokruhlovanie.Name = "BLayoutControlItemZaokruhlovanie"
        Me.BLayoutControlItemZaokruhlovanie.Size = New System.Drawing.Size(230, 24)
        resources.ApplyResources(Me.BLayoutControlItemZaokruhlovanie, "BLayoutControlItemZaokruhlovanie")
        Me.BLayoutControlItemZaokruhlovanie.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemZaokruhlovanieCM
        '
        Me.BLayoutControlItemZaokruhlovanieCM.Control = Me.BImageComboBoxEditZaokruhlovanieCM
        Me.BLayoutControlItemZaokruhlovanieCM.Location = New System.Drawing.Point(371, 174)
        Me.BLayoutControlItemZaokruhlovanieCM.Name = "BLayoutControlItemZaokruhlovanieCM"
        Me.BLayoutControlItemZaokruhlovanieCM.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlItemZaokruhlovanieCM, "BLayoutControlItemZaokruhlovanieCM")
        Me.BLayoutControlItemZaokruhlovanieCM.TextSize = New System.Drawing.Size(80, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(755, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(145, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 116)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(755, 17)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutProtiTypObjFa
        '
        Me.LayoutProtiTypObjFa.Control = Me.BLookUpEditProtiTypObjFa
        Me.LayoutProtiTypObjFa.Location = New System.Drawing.Point(0, 270)
        Me.LayoutProtiTypObjFa.Name = "LayoutProtiTypObjFa"
        Me.LayoutProtiTypObjFa.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.LayoutProtiTypObjFa, "LayoutProtiTypObjFa")
        Me.LayoutProtiTypObjFa.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemFormaUhrady
        '
        Me.BLayoutControlItemFormaUhrady.Control = Me.BImageComboBoxEditFormaUhrady
        Me.BLayoutControlItemFormaUhrady.Location = New System.Drawing.Point(371, 133)
        Me.BLayoutControlItemFormaUhrady.Name = "BLayoutControlItemFormaUhrady"
        Me.BLayoutControlItemFormaUhrady.Size = New System.Drawing.Size(384, 24)
        resources.ApplyResources(Me.BLayoutControlItemFormaUhrady, "BLayoutControlItemFormaUhrady")
        Me.BLayoutControlItemFormaUhrady.TextSize = New System.Drawing.Size(80, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 157)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(230, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(148, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(371, 157)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(239, 17)
        resources.ApplyResources(Me.SimpleLabelItem5, "SimpleLabelItem5")
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(148, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(361, 133)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 161)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemVlastneicdph
        '
        Me.LayoutControlItemVlastneicdph.Control = Me.BLookUpEditICDPH
        resources.ApplyResources(Me.LayoutControlItemVlastneicdph, "LayoutControlItemVlastneicdph")
        Me.LayoutControlItemVlastneicdph.Location = New System.Drawing.Point(0, 198)
        Me.LayoutControlItemVlastneicdph.Name = "LayoutControlItemVlastneicdph"
        Me.LayoutControlItemVlastneicdph.Size = New System.Drawing.Size(361, 24)
        Me.LayoutControlItemVlastneicdph.TextSize = New System.Drawing.Size(80, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(610, 222)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(145, 24)
        '
        'LayoutLayoutProtiTypCP_OBJ
        '
        Me.LayoutLayoutProtiTypCP_OBJ.Control = Me.BLookUpEditCP_OBJ
        Me.LayoutLayoutProtiTypCP_OBJ.Location = New System.Drawing.Point(0, 246)
        Me.LayoutLayoutProtiTypCP_OBJ.Name = "LayoutLayoutProtiTypCP_OBJ"
        Me.LayoutLayoutProtiTypCP_OBJ.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.LayoutLayoutProtiTypCP_OBJ, "LayoutLayoutProtiTypCP_OBJ")
        Me.LayoutLayoutProtiTypCP_OBJ.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemMena
        '
        Me.BLayoutControlItemMena.Control = Me.BLookUpEditXpcMena
        Me.BLayoutControlItemMena.Location = New System.Drawing.Point(0, 133)
        Me.BLayoutControlItemMena.Name = "BLayoutControlItemMena"
        Me.BLayoutControlItemMena.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.BLayoutControlItemMena, "BLayoutControlItemMena")
        Me.BLayoutControlItemMena.TextSize = New System.Drawing.Size(80, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(610, 198)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(145, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(230, 222)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(131, 24)
        '
        'BLayoutControlItemZakladnaSadzba
        '
        Me.BLayoutControlItemZakladnaSadzba.Control = Me.LookUpEditDphSadzbaZakladna
        Me.BLayoutControlItemZakladnaSadzba.Location = New System.Drawing.Point(0, 222)
        Me.BLayoutControlItemZakladnaSadzba.Name = "BLayoutControlItemZakladnaSadzba"
        Me.BLayoutControlItemZakladnaSadzba.Size = New System.Drawing.Size(230, 24)
        resources.ApplyResources(Me.BLayoutControlItemZakladnaSadzba, "BLayoutControlItemZakladnaSadzba")
        Me.BLayoutControlItemZakladnaSadzba.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 328)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(230, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(80, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem6.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem6.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(230, 328)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(386, 24)
        resources.ApplyResources(Me.SimpleLabelItem6, "SimpleLabelItem6")
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(368, 13)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 318)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(755, 10)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layNeponukatDoPreddavkov
        '
        Me.layNeponukatDoPreddavkov.Control = Me.BCheckEditNeponukatDoPreddavkov
        Me.layNeponukatDoPreddavkov.Location = New System.Drawing.Point(371, 362)
        Me.layNeponukatDoPreddavkov.Name = "layNevstupujeDoPreddavkov"
        Me.layNeponukatDoPreddavkov.Size = New System.Drawing.Size(384, 24)
        Me.layNeponukatDoPreddavkov.TextVisible = False
        '
        'layPriUhradeGenerovatZavazok
        '
        Me.layPriUhradeGenerovatZavazok.Control = Me.BCheckEditPriUhradeGenerovatZavazok
        Me.layPriUhradeGenerovatZavazok.Location = New System.Drawing.Point(371, 386)
        Me.layPriUhradeGenerovatZavazok.Name = "layPriUhradeGenerovatZavazok"
        Me.layPriUhradeGenerovatZavazok.Size = New System.Drawing.Size(384, 24)
        Me.layPriUhradeGenerovatZavazok.TextVisible = False
        '
        'BLayoutControlZakazGenerovatDL
        '
        Me.BLayoutControlZakazGenerovatDL.Control = Me.BCheckEditZakazGenerovatDL
        Me.BLayoutControlZakazGenerovatDL.Location = New System.Drawing.Point(371, 410)
        Me.BLayoutControlZakazGenerovatDL.Name = "BLayoutControlZakazGenerovatDL"
        Me.BLayoutControlZakazGenerovatDL.Size = New System.Drawing.Size(384, 24)
        Me.BLayoutControlZakazGenerovatDL.TextVisible = False
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(361, 362)
        Me.EmptySpaceItem25.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(10, 192)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlZakazGenerovatDLFA
        '
        Me.BLayoutControlZakazGenerovatDLFA.Control = Me.BCheckEditZakazGenerovatDLFA
        Me.BLayoutControlZakazGenerovatDLFA.Location = New System.Drawing.Point(371, 434)
        Me.BLayoutControlZakazGenerovatDLFA.Name = "BLayoutControlZakazGenerovatDLFA"
        Me.BLayoutControlZakazGenerovatDLFA.Size = New System.Drawing.Size(384, 24)
        Me.BLayoutControlZakazGenerovatDLFA.TextVisible = False
        '
        'BLayoutNeuplatnitSpotrebnuDan
        '
        Me.BLayoutNeuplatnitSpotrebnuDan.Control = Me.BCheckEditNeuplatnitSpotrebnuDan
        Me.BLayoutNeuplatnitSpotrebnuDan.Location = New System.Drawing.Point(0, 434)
        Me.BLayoutNeuplatnitSpotrebnuDan.Name = "BLayoutNeuplatnitSpotrebnuDan"
        Me.BLayoutNeuplatnitSpotrebnuDan.Size = New System.Drawing.Size(361, 24)
        Me.BLayoutNeuplatnitSpotrebnuDan.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPrenosPoznOrg
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 482)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(361, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'layNemenitVydajPodlaKomponentara
        '
        Me.layNemenitVydajPodlaKomponentara.Control = Me.BCheckEditNemenitVydajPodlaKomponentara
        Me.layNemenitVydajPodlaKomponentara.Location = New System.Drawing.Point(0, 554)
        Me.layNemenitVydajPodlaKomponentara.Name = "layNemenitVydajPodlaKomponentara"
        Me.layNemenitVydajPodlaKomponentara.Size = New System.Drawing.Size(755, 24)
        Me.layNemenitVydajPodlaKomponentara.TextVisible = False
        '
        'BLayoutControlItemOSSstat
        '
        Me.BLayoutControlItemOSSstat.Control = Me.LookUpEditOSSstat
        resources.ApplyResources(Me.BLayoutControlItemOSSstat, "BLayoutControlItemOSSstat")
        Me.BLayoutControlItemOSSstat.Location = New System.Drawing.Point(371, 198)
        Me.BLayoutControlItemOSSstat.Name = "BLayoutControlItemOSSstat"
        Me.BLayoutControlItemOSSstat.Size = New System.Drawing.Size(239, 24)
        Me.BLayoutControlItemOSSstat.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemMenoPreMail
        '
        Me.BLayoutControlItemMenoPreMail.Control = Me.BTextEditMenoPreMail
        Me.BLayoutControlItemMenoPreMail.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemMenoPreMail.Name = "BLayoutControlItemMenoPreMail"
        Me.BLayoutControlItemMenoPreMail.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.BLayoutControlItemMenoPreMail, "BLayoutControlItemMenoPreMail")
        Me.BLayoutControlItemMenoPreMail.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItemMailovaAdresa
        '
        Me.BLayoutControlItemMailovaAdresa.Control = Me.BTextEditMailovaAdresa
        Me.BLayoutControlItemMailovaAdresa.Location = New System.Drawing.Point(371, 82)
        Me.BLayoutControlItemMailovaAdresa.Name = "BLayoutControlItemMailovaAdresa"
        Me.BLayoutControlItemMailovaAdresa.Size = New System.Drawing.Size(384, 24)
        resources.ApplyResources(Me.BLayoutControlItemMailovaAdresa, "BLayoutControlItemMailovaAdresa")
        Me.BLayoutControlItemMailovaAdresa.TextSize = New System.Drawing.Size(80, 13)
        '
        'SimpleLabelItemOdosielatel
        '
        Me.SimpleLabelItemOdosielatel.Location = New System.Drawing.Point(0, 65)
        Me.SimpleLabelItemOdosielatel.Name = "SimpleLabelItemOdosielatel"
        Me.SimpleLabelItemOdosielatel.Size = New System.Drawing.Size(755, 17)
        resources.ApplyResources(Me.SimpleLabelItemOdosielatel, "SimpleLabelItemOdosielatel")
        Me.SimpleLabelItemOdosielatel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemOdosielatel.TextSize = New System.Drawing.Size(187, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(361, 17)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(361, 82)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        '
        'layVlastnyBU
        '
        Me.layVlastnyBU.Control = Me.BLookUpEditVlastnyBU
        Me.layVlastnyBU.Location = New System.Drawing.Point(0, 294)
        Me.layVlastnyBU.Name = "layVlastnyBU"
        Me.layVlastnyBU.Size = New System.Drawing.Size(361, 24)
        resources.ApplyResources(Me.layVlastnyBU, "layVlastnyBU")
        Me.layVlastnyBU.TextSize = New System.Drawing.Size(80, 13)
        '
        'laySchvalovanie
        '
        Me.laySchvalovanie.Control = Me.BLookUpEditXpcSchvalovanie
        resources.ApplyResources(Me.laySchvalovanie, "laySchvalovanie")
        Me.laySchvalovanie.Location = New System.Drawing.Point(371, 294)
        Me.laySchvalovanie.Name = "laySchvalovanie"
        Me.laySchvalovanie.Size = New System.Drawing.Size(384, 24)
        Me.laySchvalovanie.TextSize = New System.Drawing.Size(80, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditNovyVyraditZoSkladu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(371, 458)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(384, 24)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditPovinneHS
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(616, 328)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'layZaraditDoMajetku
        '
        Me.layZaraditDoMajetku.Control = Me.BCheckEditZaraditDoMajetku
        Me.layZaraditDoMajetku.Location = New System.Drawing.Point(0, 506)
        Me.layZaraditDoMajetku.Name = "layZaraditDoMajetku"
        Me.layZaraditDoMajetku.Size = New System.Drawing.Size(361, 24)
        Me.layZaraditDoMajetku.TextVisible = False
        '
        'layVyraditzMajetku
        '
        Me.layVyraditzMajetku.Control = Me.BCheckEditVyraditzMajetku
        Me.layVyraditzMajetku.Location = New System.Drawing.Point(371, 482)
        Me.layVyraditzMajetku.Name = "layVyraditzMajetku"
        Me.layVyraditzMajetku.Size = New System.Drawing.Size(384, 24)
        Me.layVyraditzMajetku.TextVisible = False
        '
        'layZaokruhlovanieDoklad
        '
        Me.layZaokruhlovanieDoklad.Control = Me.BImageComboBoxEditZaokruhlovanieDoklad
        resources.ApplyResources(Me.layZaokruhlovanieDoklad, "layZaokruhlovanieDoklad")
        Me.layZaokruhlovanieDoklad.Location = New System.Drawing.Point(230, 174)
        Me.layZaokruhlovanieDoklad.Name = "layZaokruhlovanieDoklad"
        Me.layZaokruhlovanieDoklad.Size = New System.Drawing.Size(131, 24)
        Me.layZaokruhlovanieDoklad.TextVisible = False
        '
        'layZaokruhlovanieDokladCM
        '
        Me.layZaokruhlovanieDokladCM.Control = Me.BImageComboBoxEditZaokruhlovanieDokladCM
        resources.ApplyResources(Me.layZaokruhlovanieDokladCM, "layZaokruhlovanieDokladCM")
        Me.layZaokruhlovanieDokladCM.Location = New System.Drawing.Point(610, 174)
        Me.layZaokruhlovanieDokladCM.Name = "layZaokruhlovanieDokladCM"
        Me.layZaokruhlovanieDokladCM.Size = New System.Drawing.Size(145, 24)
        Me.layZaokruhlovanieDokladCM.TextLocation = DevExpress.Utils.Locations.Left
        Me.layZaokruhlovanieDokladCM.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(361, 294)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'lblZaokruhlenieDokladu
        '
        Me.lblZaokruhlenieDokladu.Location = New System.Drawing.Point(230, 157)
        Me.lblZaokruhlenieDokladu.Name = "lblZaokruhlenieDokladu"
        Me.lblZaokruhlenieDokladu.Size = New System.Drawing.Size(131, 17)
        resources.ApplyResources(Me.lblZaokruhlenieDokladu, "lblZaokruhlenieDokladu")
        Me.lblZaokruhlenieDokladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblZaokruhlenieDokladu.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItemZnizenaSadzba
        '
        Me.BLayoutControlItemZnizenaSadzba.Control = Me.LookUpEditDphSadzbaZnizena
        Me.BLayoutControlItemZnizenaSadzba.Location = New System.Drawing.Point(371, 222)
        Me.BLayoutControlItemZnizenaSadzba.Name = "BLayoutControlItemZnizenaSadzba"
        Me.BLayoutControlItemZnizenaSadzba.Size = New System.Drawing.Size(239, 24)
        resources.ApplyResources(Me.BLayoutControlItemZnizenaSadzba, "BLayoutControlItemZnizenaSadzba")
        Me.BLayoutControlItemZnizenaSadzba.TextSize = New System.Drawing.Size(80, 13)
        '
        'lblZaokruhlenieDokladuCM
        '
        Me.lblZaokruhlenieDokladuCM.Location = New System.Drawing.Point(610, 157)
        Me.lblZaokruhlenieDokladuCM.Name = "lblZaokruhlenieDokladuCM"
        Me.lblZaokruhlenieDokladuCM.Size = New System.Drawing.Size(145, 17)
        resources.ApplyResources(Me.lblZaokruhlenieDokladuCM, "lblZaokruhlenieDokladuCM")
        Me.lblZaokruhlenieDokladuCM.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblZaokruhlenieDokladuCM.TextSize = New System.Drawing.Size(101, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(437, 626)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(318, 72)
        '
        'BLayoutControlItemPercentoSkonta
        '
        Me.BLayoutControlItemPercentoSkonta.Control = Me.BCalcEditPercentoSkonta
        Me.BLayoutControlItemPercentoSkonta.Location = New System.Drawing.Point(0, 578)
        Me.BLayoutControlItemPercentoSkonta.Name = "BLayoutControlItemPercentoSkonta"
        Me.BLayoutControlItemPercentoSkonta.Size = New System.Drawing.Size(116, 24)
        resources.ApplyResources(Me.BLayoutControlItemPercentoSkonta, "BLayoutControlItemPercentoSkonta")
        Me.BLayoutControlItemPercentoSkonta.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPercentoSkonta.TextSize = New System.Drawing.Size(46, 13)
        Me.BLayoutControlItemPercentoSkonta.TextToControlDistance = 5
        '
        'BLayoutControlItemPriUhradeXDni
        '
        Me.BLayoutControlItemPriUhradeXDni.Control = Me.BCalcEditPriUhradeXDni
    End Sub

End Class
