Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
    Inherits EditDokladExterny
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVE))
        CType(Me.BLayoutControlItemChystal, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditChystal
        CType(Me.BLayoutControlItemChystal, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 235)
        CType(Me.BLayoutControlItemChystal, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemChystal"
        CType(Me.BLayoutControlItemChystal, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(292, 30)
        resources.ApplyResources(Me.BLayoutControlItemChystal, "BLayoutControlItemChystal")
        CType(Me.BLayoutControlItemChystal, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.BLayoutControlItemKontroloval, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditKontroloval
        CType(Me.BLayoutControlItemKontroloval, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(305, 235)
        CType(Me.BLayoutControlItemKontroloval, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemKontroloval"
        CType(Me.BLayoutControlItemKontroloval, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(211, 30)
        resources.ApplyResources(Me.BLayoutControlItemKontroloval, "BLayoutControlItemKontroloval")
        CType(Me.BLayoutControlItemKontroloval, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.BLayoutControlItemDatumDodania, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BDateEditDatumDodania
        resources.ApplyResources(Me.BLayoutControlItemDatumDodania, "BLayoutControlItemDatumDodania")
        CType(Me.BLayoutControlItemDatumDodania, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 96)
        CType(Me.BLayoutControlItemDatumDodania, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemDatumDodania"
        CType(Me.BLayoutControlItemDatumDodania, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1115, 30)
        CType(Me.BLayoutControlItemDatumDodania, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(50, 20)
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).GroupBordersVisible = False
        CType(Me.LayoutControlGroup1.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.LayoutControlItem35, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Name = "Root"
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1139, 512)
        CType(Me.LayoutControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroupVycislenie.AppearanceGroup.Font"), System.Drawing.Font)
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroupVycislenie, "LayoutControlGroupVycislenie")
        CType(Me.LayoutControlGroupVycislenie.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaklad, Me.LayoutCelkom, Me.LayoutCMZaklad, Me.LayoutCMCelkom, Me.EmptySpaceItem1, Me.BLayoutControlItemMarza, Me.EmptySpaceItem12})
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 474)
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroupVycislenie"
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1139, 38)
        CType(Me.LayoutControlGroupVycislenie, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditZaklad
        resources.ApplyResources(Me.LayoutZaklad, "LayoutZaklad")
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.LayoutControlItem).ImageOptions.Image = My.Resources.Resources.summary_16x16
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(163, 32)
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(163, 32)
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutZaklad"
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(163, 32)
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(24, 16)
        CType(Me.LayoutZaklad, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCelkom
        resources.ApplyResources(Me.LayoutCelkom, "LayoutCelkom")
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(163, 0)
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(135, 32)
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(135, 32)
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutCelkom"
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(135, 32)
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutCelkom, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCMZaklad
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(843, 0)
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(155, 32)
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(155, 32)
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutCMZaklad"
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(155, 32)
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(15, 13)
        CType(Me.LayoutCMZaklad, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCMCelkom
        resources.ApplyResources(Me.LayoutCMCelkom, "LayoutCMCelkom")
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(998, 0)
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(135, 32)
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(135, 32)
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutCMCelkom"
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(135, 32)
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutCMCelkom, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        CType(Me.EmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(367, 0)
        CType(Me.EmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem1"
        CType(Me.EmptySpaceItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(476, 32)
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabelControlMarza
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(308, 0)
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemMarza"
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 8, 5)
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(59, 32)
        resources.ApplyResources(Me.BLayoutControlItemMarza, "BLayoutControlItemMarza")
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(33, 13)
        CType(Me.BLayoutControlItemMarza, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(298, 0)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem12"
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 32)
        CType(Me.EmptySpaceItem12, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.LayoutControlItem).Control = Me.XtraTabControl1
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 326)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem35"
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1139, 148)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.TabbedControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.TabbedControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Name = "TabbedControlGroup1"
        CType(Me.TabbedControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        CType(Me.TabbedControlGroup1, DevExpress.XtraLayout.TabbedGroup).SelectedTabPage = Me.LayoutControlGroupDalsi
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        CType(Me.TabbedControlGroup1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1139, 316)
        CType(Me.TabbedControlGroup1.TabPages, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupOdberatel, Me.LayoutControlGroupDalsi, Me.LayoutControlGroupIntrastat})
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.LayoutGroup).CaptionImageOptions.Image = My.Resources.Resources.vefa
        resources.ApplyResources(Me.LayoutControlGroupOdberatel, "LayoutControlGroupOdberatel")
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.LayoutGroup).ExpandButtonVisible = True
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.LayoutGroup).ExpandOnDoubleClick = True
        CType(Me.LayoutControlGroupOdberatel.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNepocitatPenale, Me.LayoutDatumVystavenia, Me.LayoutDátu, Me.LayoutDanovePlnenia, Me.LayoutOrganizacia, Me.LayoutDoprava, Me.LayoutTyp, Me.LayoutZakazka, Me.LayoutFakturacnaAdresa, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutAdresaDorucenia, Me.LayoutSplatnost, Me.LayoutControlItem10, Me.EmptySpaceItem10, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.EmptySpaceItem21, Me.EmptySpaceItem4, Me.LayoutMena, Me.LayoutControlItem2, Me.LayoutControlItem23, Me.LayoutControlItemFormaUhrady, Me.LayoutICDPH, Me.EmptySpaceItem3, Me.LayoutHS, Me.LayoutUcetFA, Me.LayoutControlItem33, Me.LayoutControlIPar68D, Me.LayoutVlBankovyUcet, Me.EmptySpaceItem5, Me.EmptySpaceItem11, Me.LayoutControlGroup3, Me.LayoutFA, Me.BLayoutControlItemCisloObj, Me.SimpleLabelSumaPoSplatnosti, Me.BLayoutPripojitDLFA, Me.BLayoutControlItem9, Me.BLayoutControlItemOdberZlava, Me.LayoutControlItem24, Me.layGenerovatKorekcnePolozkyPreDPH, Me.EmptySpaceItem26, Me.layEFakturaPovinnostOdoslat})
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroupOdberatel"
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(15, 15, 15, 5)
        CType(Me.LayoutControlGroupOdberatel, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(1115, 266)
        CType(Me.LayoutDatumVystavenia, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BDateEditDatumV
        resources.ApplyResources(Me.LayoutDatumVystavenia, "LayoutDatumVystavenia")
        CType(Me.LayoutDatumVystavenia, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 195)
        CType(Me.LayoutDatumVystavenia, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutDatumVystavenia"
        CType(Me.LayoutDatumVystavenia, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutDatumVystavenia, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(277, 24)
        CType(Me.LayoutDatumVystavenia, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutDátu, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutDátu, "LayoutDátu")
        CType(Me.LayoutDátu, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 195)
        CType(Me.LayoutDátu, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutDátu"
        CType(Me.LayoutDátu, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutDátu, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(223, 24)
        CType(Me.LayoutDátu, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutDanovePlnenia, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BDateEditDatDanPln
        resources.ApplyResources(Me.LayoutDanovePlnenia, "LayoutDanovePlnenia")
        CType(Me.LayoutDanovePlnenia, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(233, 195)
        CType(Me.LayoutDanovePlnenia, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutDanovePlnenia"
        CType(Me.LayoutDanovePlnenia, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutDanovePlnenia, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(233, 24)
        CType(Me.LayoutDanovePlnenia, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutOrganizacia, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSearchLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutOrganizacia, "LayoutOrganizacia")
        CType(Me.LayoutOrganizacia, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 35)
        CType(Me.LayoutOrganizacia, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutOrganizacia"
        CType(Me.LayoutOrganizacia, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutOrganizacia, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(466, 24)
        CType(Me.LayoutOrganizacia, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditDoprava
        resources.ApplyResources(Me.LayoutDoprava, "LayoutDoprava")
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 219)
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutDoprava"
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(223, 47)
        CType(Me.LayoutDoprava, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutTyp, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayoutTyp, "LayoutTyp")
        CType(Me.LayoutTyp, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 126)
        CType(Me.LayoutTyp, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutTyp"
        CType(Me.LayoutTyp, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutTyp, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(466, 24)
        CType(Me.LayoutTyp, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSearchLookUpEditZakazka
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(783, 219)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutZakazka"
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(332, 47)
        CType(Me.LayoutZakazka, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutFakturacnaAdresa, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BGridLookUpEditFaktAdresa
        resources.ApplyResources(Me.LayoutFakturacnaAdresa, "LayoutFakturacnaAdresa")
        CType(Me.LayoutFakturacnaAdresa, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 59)
        CType(Me.LayoutFakturacnaAdresa, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutFakturacnaAdresa"
        CType(Me.LayoutFakturacnaAdresa, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutFakturacnaAdresa, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(466, 24)
        CType(Me.LayoutFakturacnaAdresa, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabelControl1
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 107)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(25, 19)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(25, 15)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem8"
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 3)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1115, 19)
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabelControl2
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 176)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(0, 19)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(10, 15)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem9"
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 3)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1115, 19)
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(1105, 126)
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem7"
        CType(Me.EmptySpaceItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 24)
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(223, 195)
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem8"
        CType(Me.EmptySpaceItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(10, 71)
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BGridLookUpEditXnoAdresaDorucenia
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 83)
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutAdresaDorucenia"
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(466, 24)
        CType(Me.LayoutAdresaDorucenia, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutSplatnost, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BDateEditDatumSplatnosti
        resources.ApplyResources(Me.LayoutSplatnost, "LayoutSplatnost")
        CType(Me.LayoutSplatnost, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(783, 195)
        CType(Me.LayoutSplatnost, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutSplatnost"
        CType(Me.LayoutSplatnost, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutSplatnost, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(332, 24)
        CType(Me.LayoutSplatnost, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditICO
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 35)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem10"
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(210, 24)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        CType(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(466, 35)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem10"
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 72)
        CType(Me.EmptySpaceItem10, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(466, 126)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem15"
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 50)
        CType(Me.EmptySpaceItem15, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(466, 195)
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem16"
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 71)
        CType(Me.EmptySpaceItem16, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(763, 83)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(22, 0)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(22, 10)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem17"
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(22, 24)
        CType(Me.EmptySpaceItem17, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(763, 195)
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem21"
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 71)
        CType(Me.EmptySpaceItem21, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(739, 35)
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem4"
        CType(Me.EmptySpaceItem4, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(44, 24)
        CType(Me.LayoutMena, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.LayoutMena, "LayoutMena")
        CType(Me.LayoutMena, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 150)
        CType(Me.LayoutMena, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutMena"
        CType(Me.LayoutMena, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutMena, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(223, 26)
        CType(Me.LayoutMena, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.ButtonEditKurz
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(223, 150)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(103, 26)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        CType(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.LayoutControlItem).Control = Me.bCheckButtonZadavatVMene
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(326, 150)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem23"
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(140, 26)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItemFormaUhrady, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditFormaUhrady
        resources.ApplyResources(Me.LayoutControlItemFormaUhrady, "LayoutControlItemFormaUhrady")
        CType(Me.LayoutControlItemFormaUhrady, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 150)
        CType(Me.LayoutControlItemFormaUhrady, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemFormaUhrady"
        CType(Me.LayoutControlItemFormaUhrady, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItemFormaUhrady, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(277, 26)
        CType(Me.LayoutControlItemFormaUhrady, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditICDPH
        resources.ApplyResources(Me.LayoutICDPH, "LayoutICDPH")
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 59)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutICDPH"
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(277, 24)
        CType(Me.LayoutICDPH, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(963, 59)
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem3"
        CType(Me.EmptySpaceItem3, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(152, 24)
        CType(Me.LayoutHS, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutHS, "LayoutHS")
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(233, 219)
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutHS"
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(233, 47)
        CType(Me.LayoutHS, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutUcetFA, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditUcetFA
        resources.ApplyResources(Me.LayoutUcetFA, "LayoutUcetFA")
        CType(Me.LayoutUcetFA, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 219)
        CType(Me.LayoutUcetFA, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutUcetFA"
        CType(Me.LayoutUcetFA, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutUcetFA, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(277, 47)
        CType(Me.LayoutUcetFA, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSimpleButtonObjednavky
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(307, 0)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem33"
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(159, 35)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlIPar68D, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditDph68D
        CType(Me.LayoutControlIPar68D, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 126)
        CType(Me.LayoutControlIPar68D, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlIPar68D"
        CType(Me.LayoutControlIPar68D, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlIPar68D, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(80, 24)
        CType(Me.LayoutControlIPar68D, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditVlBankovyUcet
        resources.ApplyResources(Me.LayoutVlBankovyUcet, "LayoutVlBankovyUcet")
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(783, 150)
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutVlBankovyUcet"
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(332, 26)
        CType(Me.LayoutVlBankovyUcet, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(763, 150)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem5"
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 26)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.EmptySpaceItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(287, 0)
        CType(Me.EmptySpaceItem11, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(20, 0)
        CType(Me.EmptySpaceItem11, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem11"
        CType(Me.EmptySpaceItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 35)
        CType(Me.EmptySpaceItem11, DevExpress.XtraLayout.EmptySpaceItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutControlGroup3.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisloFA, Me.LayoutDL, Me.LayoutControlItemCisloDL})
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroup3"
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(287, 35)
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.BaseLayoutItem).Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        CType(Me.LayoutControlGroup3, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCisloFA.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseFont = True
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItemCisloFA, "LayoutControlItemCisloFA")
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemCisloFA"
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(133, 24)
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(6, 13)
        CType(Me.LayoutControlItemCisloFA, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.LayoutDL, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditDL
        resources.ApplyResources(Me.LayoutDL, "LayoutDL")
        CType(Me.LayoutDL, DevExpress.XtraLayout.LayoutControlItem).ImageOptions.Alignment = System.Drawing.ContentAlignment.BottomLeft
        CType(Me.LayoutDL, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(133, 0)
        CType(Me.LayoutDL, DevExpress.XtraLayout.LayoutControlItem).MaxSize = New System.Drawing.Size(30, 0)
        CType(Me.LayoutDL, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(30, 23)
        CType(Me.LayoutDL, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutDL"
        CType(Me.LayoutDL, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        CType(Me.LayoutDL, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(30, 24)
        CType(Me.LayoutDL, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutDL, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCisloDL.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseFont = True
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCisloDL
        resources.ApplyResources(Me.LayoutControlItemCisloDL, "LayoutControlItemCisloDL")
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(163, 0)
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemCisloDL"
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(0, 5, 4, 2)
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(115, 24)
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(6, 13)
        CType(Me.LayoutControlItemCisloDL, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        CType(Me.LayoutFA, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditFA
        resources.ApplyResources(Me.LayoutFA, "LayoutFA")
        CType(Me.LayoutFA, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(696, 35)
        CType(Me.LayoutFA, DevExpress.XtraLayout.LayoutControlItem).MinSize = New System.Drawing.Size(29, 23)
        CType(Me.LayoutFA, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutFA"
        CType(Me.LayoutFA, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 1)
        CType(Me.LayoutFA, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(43, 24)
        CType(Me.LayoutFA, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.LayoutFA, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItemCisloObj, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCisloObj
        CType(Me.BLayoutControlItemCisloObj, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(486, 83)
        CType(Me.BLayoutControlItemCisloObj, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemCisloObj"
        CType(Me.BLayoutControlItemCisloObj, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.BLayoutControlItemCisloObj, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(277, 24)
        resources.ApplyResources(Me.BLayoutControlItemCisloObj, "BLayoutControlItemCisloObj")
        CType(Me.BLayoutControlItemCisloObj, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.SimpleLabelSumaPoSplatnosti, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(805, 0)
        CType(Me.SimpleLabelSumaPoSplatnosti, DevExpress.XtraLayout.BaseLayoutItem).Name = "SimpleLabelSumaPoSplatnosti"
        CType(Me.SimpleLabelSumaPoSplatnosti, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(310, 35)
        resources.ApplyResources(Me.SimpleLabelSumaPoSplatnosti, "SimpleLabelSumaPoSplatnosti")
        CType(Me.SimpleLabelSumaPoSplatnosti, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        CType(Me.SimpleLabelSumaPoSplatnosti, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(3, 13)
        CType(Me.BLayoutPripojitDLFA, DevExpress.XtraLayout.LayoutControlItem).Control = Me.ButtonPripojitDLFA
        CType(Me.BLayoutPripojitDLFA, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(466, 0)
        CType(Me.BLayoutPripojitDLFA, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutPripojitDLFA"
        CType(Me.BLayoutPripojitDLFA, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(159, 35)
        CType(Me.BLayoutPripojitDLFA, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.LayoutControlItem).Control = Me.ButtonAutomatickyVyplnitUdaje
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(625, 0)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem9"
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(180, 35)
        CType(Me.BLayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.BLayoutControlItemOdberZlava.Control = Me.BTextEditOdberZlava
        resources.ApplyResources(Me.BLayoutControlItemOdberZlava, "BLayoutControlItemOdberZlava")
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(783, 35)
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItemOdberZlava"
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(332, 24)
        CType(Me.BLayoutControlItemOdberZlava, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditDobropis
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(566, 126)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem24"
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(197, 24)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.layGenerovatKorekcnePolozkyPreDPH, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCheckEditGenerovatKorekcnePolozkyPreDPH
        CType(Me.layGenerovatKorekcnePolozkyPreDPH, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(783, 126)
        CType(Me.layGenerovatKorekcnePolozkyPreDPH, DevExpress.XtraLayout.BaseLayoutItem).Name = "layGenerovatKorekcnePolozkyPreDPH"
        CType(Me.layGenerovatKorekcnePolozkyPreDPH, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.layGenerovatKorekcnePolozkyPreDPH, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(322, 24)
        resources.ApplyResources(Me.layGenerovatKorekcnePolozkyPreDPH, "layGenerovatKorekcnePolozkyPreDPH")
        CType(Me.layGenerovatKorekcnePolozkyPreDPH, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        CType(Me.EmptySpaceItem26, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(763, 126)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(20, 10)
        CType(Me.EmptySpaceItem26, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem26"
        CType(Me.EmptySpaceItem26, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(20, 24)
        CType(Me.EmptySpaceItem26, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        CType(Me.layEFakturaPovinnostOdoslat, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditEFakturaPovinnostOdoslat
        CType(Me.layEFakturaPovinnostOdoslat, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(785, 83)
        CType(Me.layEFakturaPovinnostOdoslat, DevExpress.XtraLayout.BaseLayoutItem).Name = "layEFakturaPovinnostOdoslat"
        CType(Me.layEFakturaPovinnostOdoslat, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 0)
        CType(Me.layEFakturaPovinnostOdoslat, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(330, 24)
        resources.ApplyResources(Me.layEFakturaPovinnostOdoslat, "layEFakturaPovinnostOdoslat")
        CType(Me.layEFakturaPovinnostOdoslat, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        resources.ApplyResources(Me.LayoutControlGroupDalsi, "LayoutControlGroupDalsi")
        CType(Me.LayoutControlGroupDalsi, DevExpress.XtraLayout.LayoutGroup).ExpandButtonVisible = True
        CType(Me.LayoutControlGroupDalsi.Items, DevExpress.XtraLayout.Utils.BaseItemCollection).AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutKS2, Me.LayoutControlItem3, Me.LayoutControlItem13, Me.EmptySpaceItem23, Me.EmptySpaceItem24, Me.EmptySpaceItem25, Me.BLayoutControlItem8, Me.BLayoutControlItemCisloBalika, Me.BLayoutControlItemPanelOsoba, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.BLayoutControlItemSumaDobierkyPrePrepravu, Me.BLayoutControlItemPacketaVydajneMiesto, Me.BLayoutControlItemPlocha, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.BLayoutControlItem10, Me.BEmptySpaceItem5, Me.BLayoutControlItemEmailExp, Me.LayoutControlItem6, Me.LayoutControlItem4, Me.BLayoutControlItemPocetBalikov, Me.BLayoutControlItemDpdZvozovaAdresa, Me.layDpdBankID, Me.layoutRozvozGroup, Me.EmptySpaceItem22, Me.EmptySpaceItem2, Me.EmptySpaceItem14, Me.EmptySpaceItem18, Me.LayoutControlItem7, Me.BLayoutControlItemNeevidovatDSN, Me.EmptySpaceItem9, Me.BLayoutControlOsoba, Me.layVlastnaAdresa, Me.BLayoutControlItemZapisatDoPosty, Me.BLayoutControlItemTopTrans, Me.BLayoutControlItem15})
        CType(Me.LayoutControlGroupDalsi, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlGroupDalsi, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroupDalsi"
        CType(Me.LayoutControlGroupDalsi, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LayoutControlGroupDalsi, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(1115, 266)
        CType(Me.LayoutControlGroupDalsi, DevExpress.XtraLayout.BaseLayoutItem).Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 8)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLookUpEditVytvorilDL
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(489, 0)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem11"
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 2, 2)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(300, 24)
        CType(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(73, 13)
        CType(Me.LayoutKS2, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutKS2, "LayoutKS2")
        CType(Me.LayoutKS2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutKS2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutKS2"
    End Sub
End Class
End Namespace
