Imports System.ComponentModel
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Class EditODPFV
    Inherits EditDokladExterny

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditODPFV))
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(522, 107)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem20.Control = Me.BLookUpEditKat6
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 107)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(64, 13)
        Me.BLayoutControlItem12.Control = Me.BLookUpEditKat5
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(522, 107)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(522, 24)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(64, 13)
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.LayoutControlItem28, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1080, 539)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlGroupVycislenie.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroupVycislenie.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroupVycislenie.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroupVycislenie, "LayoutControlGroupVycislenie")
        Me.LayoutControlGroupVycislenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaklad, Me.LayoutCelkom, Me.LayoutCMZaklad, Me.LayoutCMCelkom, Me.EmptySpaceItem1, Me.BLayoutControlItemMarza, Me.EmptySpaceItem21})
        Me.LayoutControlGroupVycislenie.Location = New System.Drawing.Point(0, 471)
        Me.LayoutControlGroupVycislenie.Name = "LayoutControlGroupVycislenie"
        Me.LayoutControlGroupVycislenie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVycislenie.Size = New System.Drawing.Size(1060, 48)
        Me.LayoutControlGroupVycislenie.TextVisible = False
        Me.LayoutZaklad.Control = Me.BTextEditZaklad
        resources.ApplyResources(Me.LayoutZaklad, "LayoutZaklad")
        Me.LayoutZaklad.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutZaklad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZaklad.MaxSize = New System.Drawing.Size(163, 24)
        Me.LayoutZaklad.MinSize = New System.Drawing.Size(163, 24)
        Me.LayoutZaklad.Name = "LayoutZaklad"
        Me.LayoutZaklad.Size = New System.Drawing.Size(163, 24)
        Me.LayoutZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutZaklad.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutZaklad.TextToControlDistance = 5
        Me.LayoutCelkom.Control = Me.BTextEditCelkom
        resources.ApplyResources(Me.LayoutCelkom, "LayoutCelkom")
        Me.LayoutCelkom.Location = New System.Drawing.Point(163, 0)
        Me.LayoutCelkom.MaxSize = New System.Drawing.Size(135, 24)
        Me.LayoutCelkom.MinSize = New System.Drawing.Size(135, 24)
        Me.LayoutCelkom.Name = "LayoutCelkom"
        Me.LayoutCelkom.Size = New System.Drawing.Size(135, 24)
        Me.LayoutCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCelkom.TextVisible = False
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(767, 0)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(144, 24)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(144, 24)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(144, 24)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        resources.ApplyResources(Me.LayoutCMCelkom, "LayoutCMCelkom")
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(911, 0)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(125, 24)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(125, 24)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(125, 24)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextVisible = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(417, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(350, 24)
        Me.BLayoutControlItemMarza.Control = Me.BLabelControlMarza
        Me.BLayoutControlItemMarza.Location = New System.Drawing.Point(308, 0)
        Me.BLayoutControlItemMarza.Name = "BLayoutControlItemMarza"
        Me.BLayoutControlItemMarza.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.BLayoutControlItemMarza.Size = New System.Drawing.Size(109, 24)
        resources.ApplyResources(Me.BLayoutControlItemMarza, "BLayoutControlItemMarza")
        Me.BLayoutControlItemMarza.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemMarza.TextSize = New System.Drawing.Size(89, 13)
        Me.BLayoutControlItemMarza.TextToControlDistance = 5
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(298, 0)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Control = Me.BXtraTabControlOD
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 297)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1060, 174)
        Me.LayoutControlItem28.TextVisible = False
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupObjd
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1060, 287)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupObjd, Me.LayoutControlGroup3})
        Me.LayoutControlGroupObjd.CaptionImageOptions.Image = My.Resources.Resources.objd
        resources.ApplyResources(Me.LayoutControlGroupObjd, "LayoutControlGroupObjd")
        Me.LayoutControlGroupObjd.ExpandButtonVisible = True
        Me.LayoutControlGroupObjd.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutDátu, Me.LayoutDanovePlnenia, Me.LayoutDatumVystavenia, Me.LayoutOrganizacia, Me.LayoutSplatnost, Me.LayoutZakazka, Me.LayoutControlItem3, Me.LayoutControlItem24, Me.LayoutTyp, Me.LayoutDoprava, Me.LayoutFakturacnaAdresa, Me.LayoutVlBankovyUcet, Me.LayoutHS, Me.LayoutUcetFA, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem3, Me.LayoutAdresaDorucenia, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.LayoutControlItem4, Me.LayoutICDPH, Me.EmptySpaceItem10, Me.EmptySpaceItem13, Me.EmptySpaceItem16, Me.LayoutControlGroup2, Me.LayoutMena, Me.LayoutControlItem23, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.EmptySpaceItem7, Me.EmptySpaceItem17, Me.EmptySpaceItem14, Me.LayoutFA, Me.EmptySpaceItem15, Me.SimpleLabelSumaPoSplatnosti, Me.BLayoutControlItemOdberZlava, Me.BLayoutControlItem3})
        Me.LayoutControlGroupObjd.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObjd.Name = "LayoutControlGroupObjd"
        Me.LayoutControlGroupObjd.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObjd.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupObjd.Size = New System.Drawing.Size(1044, 245)
        Me.LayoutDátu.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutDátu, "LayoutDátu")
        Me.LayoutDátu.Location = New System.Drawing.Point(0, 197)
        Me.LayoutDátu.Name = "LayoutDátu"
        Me.LayoutDátu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDátu.Size = New System.Drawing.Size(246, 24)
        Me.LayoutDátu.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutDanovePlnenia.Control = Me.BDateEditDatExp
        resources.ApplyResources(Me.LayoutDanovePlnenia, "LayoutDanovePlnenia")
        Me.LayoutDanovePlnenia.Location = New System.Drawing.Point(256, 197)
        Me.LayoutDanovePlnenia.Name = "LayoutDanovePlnenia"
        Me.LayoutDanovePlnenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDanovePlnenia.Size = New System.Drawing.Size(230, 24)
        Me.LayoutDanovePlnenia.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutDatumVystavenia.Control = Me.BDateEditDatumV
        resources.ApplyResources(Me.LayoutDatumVystavenia, "LayoutDatumVystavenia")
        Me.LayoutDatumVystavenia.Location = New System.Drawing.Point(506, 197)
        Me.LayoutDatumVystavenia.Name = "LayoutDatumVystavenia"
        Me.LayoutDatumVystavenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDatumVystavenia.Size = New System.Drawing.Size(246, 24)
        Me.LayoutDatumVystavenia.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutOrganizacia, "LayoutOrganizacia")
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 35)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(487, 24)
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutSplatnost.Control = Me.BDateEditDatumSplatnosti
        resources.ApplyResources(Me.LayoutSplatnost, "LayoutSplatnost")
        Me.LayoutSplatnost.Location = New System.Drawing.Point(762, 197)
        Me.LayoutSplatnost.Name = "LayoutSplatnost"
        Me.LayoutSplatnost.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutSplatnost.Size = New System.Drawing.Size(282, 24)
        Me.LayoutSplatnost.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        resources.ApplyResources(Me.LayoutZakazka, "LayoutZakazka")
        Me.LayoutZakazka.Location = New System.Drawing.Point(762, 221)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutZakazka.Size = New System.Drawing.Size(282, 24)
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem3.Control = Me.BTextEditVS_OBJ
        Me.LayoutControlItem3.Location = New System.Drawing.Point(506, 127)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(246, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem24.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem24.Location = New System.Drawing.Point(762, 127)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(282, 24)
        Me.LayoutControlItem24.TextVisible = False
        Me.LayoutTyp.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayoutTyp, "LayoutTyp")
        Me.LayoutTyp.Location = New System.Drawing.Point(0, 127)
        Me.LayoutTyp.Name = "LayoutTyp"
        Me.LayoutTyp.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutTyp.Size = New System.Drawing.Size(486, 24)
        Me.LayoutTyp.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutDoprava.Control = Me.BLookUpEditDoprava
        resources.ApplyResources(Me.LayoutDoprava, "LayoutDoprava")
        Me.LayoutDoprava.Location = New System.Drawing.Point(0, 221)
        Me.LayoutDoprava.Name = "LayoutDoprava"
        Me.LayoutDoprava.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutDoprava.Size = New System.Drawing.Size(246, 24)
        Me.LayoutDoprava.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutFakturacnaAdresa.Control = Me.BGridLookUpEditFaktAdresa
        resources.ApplyResources(Me.LayoutFakturacnaAdresa, "LayoutFakturacnaAdresa")
        Me.LayoutFakturacnaAdresa.Location = New System.Drawing.Point(0, 59)
        Me.LayoutFakturacnaAdresa.Name = "LayoutFakturacnaAdresa"
        Me.LayoutFakturacnaAdresa.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutFakturacnaAdresa.Size = New System.Drawing.Size(487, 24)
        Me.LayoutFakturacnaAdresa.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutVlBankovyUcet.Control = Me.BLookUpEditVlBankovyUcet
        resources.ApplyResources(Me.LayoutVlBankovyUcet, "LayoutVlBankovyUcet")
        Me.LayoutVlBankovyUcet.Location = New System.Drawing.Point(762, 151)
        Me.LayoutVlBankovyUcet.Name = "LayoutVlBankovyUcet"
        Me.LayoutVlBankovyUcet.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutVlBankovyUcet.Size = New System.Drawing.Size(282, 26)
        Me.LayoutVlBankovyUcet.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutHS.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutHS, "LayoutHS")
        Me.LayoutHS.Location = New System.Drawing.Point(506, 221)
        Me.LayoutHS.Name = "LayoutHS"
        Me.LayoutHS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutHS.Size = New System.Drawing.Size(246, 24)
        Me.LayoutHS.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutUcetFA.Control = Me.BLookUpEditUcetFA
        resources.ApplyResources(Me.LayoutUcetFA, "LayoutUcetFA")
        Me.LayoutUcetFA.Location = New System.Drawing.Point(256, 221)
        Me.LayoutUcetFA.Name = "LayoutUcetFA"
        Me.LayoutUcetFA.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutUcetFA.Size = New System.Drawing.Size(230, 24)
        Me.LayoutUcetFA.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 107)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(1044, 20)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 177)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(1044, 20)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(246, 197)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutAdresaDorucenia.Control = Me.BGridLookUpEditXnoAdresaDorucenia
        resources.ApplyResources(Me.LayoutAdresaDorucenia, "LayoutAdresaDorucenia")
        Me.LayoutAdresaDorucenia.Location = New System.Drawing.Point(0, 83)
        Me.LayoutAdresaDorucenia.Name = "LayoutAdresaDorucenia"
        Me.LayoutAdresaDorucenia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutAdresaDorucenia.Size = New System.Drawing.Size(487, 24)
        Me.LayoutAdresaDorucenia.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(753, 59)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(291, 24)
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(507, 83)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItem4.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(507, 35)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(246, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutICDPH.Control = Me.BLookUpEditICDPH
        resources.ApplyResources(Me.LayoutICDPH, "LayoutICDPH")
        Me.LayoutICDPH.Location = New System.Drawing.Point(507, 59)
        Me.LayoutICDPH.Name = "LayoutICDPH"
        Me.LayoutICDPH.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutICDPH.Size = New System.Drawing.Size(246, 24)
        Me.LayoutICDPH.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(487, 35)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(20, 72)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(486, 127)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(20, 50)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(487, 0)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(20, 35)
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemxPF, Me.LayoutDL, Me.LayoutControlItemCOBJ})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(325, 35)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup2.TextVisible = False
        Me.LayoutControlItemxPF.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemxPF.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemxPF.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemxPF.Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItemxPF, "LayoutControlItemxPF")
        Me.LayoutControlItemxPF.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemxPF.Name = "LayoutControlItemxPF"
        Me.LayoutControlItemxPF.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutControlItemxPF.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItemxPF.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemxPF.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItemxPF.TextToControlDistance = 5
        Me.LayoutDL.Control = Me.BCheckEditDL
        resources.ApplyResources(Me.LayoutDL, "LayoutDL")
        Me.LayoutDL.Location = New System.Drawing.Point(142, 0)
        Me.LayoutDL.MaxSize = New System.Drawing.Size(29, 0)
        Me.LayoutDL.MinSize = New System.Drawing.Size(29, 23)
        Me.LayoutDL.Name = "LayoutDL"
        Me.LayoutDL.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 4, 2)
        Me.LayoutDL.Size = New System.Drawing.Size(29, 24)
        Me.LayoutDL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutDL.TextVisible = False
        Me.LayoutControlItemCOBJ.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItemCOBJ.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItemCOBJ.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCOBJ.Control = Me.BTextEditCisloDL
        Me.LayoutControlItemCOBJ.Location = New System.Drawing.Point(171, 0)
        Me.LayoutControlItemCOBJ.Name = "LayoutControlItemCOBJ"
        Me.LayoutControlItemCOBJ.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 5, 4, 2)
        Me.LayoutControlItemCOBJ.Size = New System.Drawing.Size(145, 24)
        resources.ApplyResources(Me.LayoutControlItemCOBJ, "LayoutControlItemCOBJ")
        Me.LayoutControlItemCOBJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemCOBJ.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItemCOBJ.TextToControlDistance = 5
        Me.LayoutMena.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.LayoutMena, "LayoutMena")
        Me.LayoutMena.Location = New System.Drawing.Point(0, 151)
        Me.LayoutMena.Name = "LayoutMena"
        Me.LayoutMena.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutMena.Size = New System.Drawing.Size(246, 26)
        Me.LayoutMena.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem23.Control = Me.bCheckButtonZadavatVMene
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(360, 151)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(126, 26)
        Me.LayoutControlItem23.TextVisible = False
        Me.LayoutControlItem9.Control = Me.ButtonEditKurz
        Me.LayoutControlItem9.Location = New System.Drawing.Point(246, 151)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(114, 26)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlItem2.Control = Me.BImageComboBoxEditFormaUhrady
        Me.LayoutControlItem2.Location = New System.Drawing.Point(506, 151)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(246, 26)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(752, 127)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 50)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(752, 197)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(486, 197)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutFA.Control = Me.BCheckEditFA
        resources.ApplyResources(Me.LayoutFA, "LayoutFA")
        Me.LayoutFA.Location = New System.Drawing.Point(763, 35)
        Me.LayoutFA.MinSize = New System.Drawing.Size(44, 23)
        Me.LayoutFA.Name = "LayoutFA"
        Me.LayoutFA.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutFA.Size = New System.Drawing.Size(44, 24)
        Me.LayoutFA.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutFA.TextVisible = False
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(753, 35)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelSumaPoSplatnosti.Location = New System.Drawing.Point(507, 0)
        Me.SimpleLabelSumaPoSplatnosti.Name = "SimpleLabelSumaPoSplatnosti"
        Me.SimpleLabelSumaPoSplatnosti.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.SimpleLabelSumaPoSplatnosti.Size = New System.Drawing.Size(537, 35)
        Me.SimpleLabelSumaPoSplatnosti.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelSumaPoSplatnosti.TextSize = New System.Drawing.Size(165, 13)
        Me.BLayoutControlItemOdberZlava.Control = Me.BTextEditOdberZlava
        resources.ApplyResources(Me.BLayoutControlItemOdberZlava, "BLayoutControlItemOdberZlava")
        Me.BLayoutControlItemOdberZlava.Location = New System.Drawing.Point(807, 35)
        Me.BLayoutControlItemOdberZlava.Name = "BLayoutControlItemOdberZlava"
        Me.BLayoutControlItemOdberZlava.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemOdberZlava.Size = New System.Drawing.Size(237, 24)
        Me.BLayoutControlItemOdberZlava.TextSize = New System.Drawing.Size(64, 13)
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonVybavitCP
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(325, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(162, 35)
        Me.BLayoutControlItem3.TextVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem1, Me.EmptySpaceItem22, Me.BLayoutControlItemStavOBJ, Me.LayoutControlItemStavOD, Me.BLayoutControlItemZdrojSubor, Me.BLayoutControlItemZdrojSubor1, Me.BLayoutControlItemUcastnici, Me.LayoutKS2, Me.BLayoutControlItemPanelOsoba, Me.EmptySpaceItem2, Me.BLayoutControlOsoba, Me.BLayoutControlItem1, Me.LayoutControlItemZodpovedny, Me.LayoutControlItem8, Me.BLayoutControlItemPacketaVydajneMiesto, Me.BLayoutControlItem2, Me.bLayoutControlItemPodmienky, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.EmptySpaceItem5, Me.BLayoutControlItem7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1044, 245)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(783, 96)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(261, 61)
        Me.LayoutControlItem6.Control = Me.BCalcEditZalohaPercento
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 24)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem7.Control = Me.BCalcEditZaloha
        Me.LayoutControlItem7.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(252, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem10.Control = Me.BLookUpEditVytvorilOBJ
        Me.LayoutControlItem10.Location = New System.Drawing.Point(250, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(252, 24)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItem1.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemStavOBJ.Control = Me.BImageComboBoxEditStavOBJ
        Me.BLayoutControlItemStavOBJ.Location = New System.Drawing.Point(514, 0)
        Me.BLayoutControlItemStavOBJ.Name = "BLayoutControlItemStavOBJ"
        Me.BLayoutControlItemStavOBJ.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(Me.BLayoutControlItemStavOBJ, "BLayoutControlItemStavOBJ")
        Me.BLayoutControlItemStavOBJ.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutControlItemStavOD.Control = Me.BLookUpEditStav
        Me.LayoutControlItemStavOD.Location = New System.Drawing.Point(783, 0)
        Me.LayoutControlItemStavOD.Name = "LayoutControlItemStavOD"
        Me.LayoutControlItemStavOD.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.LayoutControlItemStavOD, "LayoutControlItemStavOD")
        Me.LayoutControlItemStavOD.TextSize = New System.Drawing.Size(64, 13)
        Me.BLayoutControlItemZdrojSubor.Control = Me.BSimpleButtonXMLZobrazit
        resources.ApplyResources(Me.BLayoutControlItemZdrojSubor, "BLayoutControlItemZdrojSubor")
        Me.BLayoutControlItemZdrojSubor.Location = New System.Drawing.Point(764, 219)
        Me.BLayoutControlItemZdrojSubor.Name = "BLayoutControlItemZdrojSubor"
        Me.BLayoutControlItemZdrojSubor.Size = New System.Drawing.Size(117, 26)
        Me.BLayoutControlItemZdrojSubor.TextVisible = False
        Me.BLayoutControlItemZdrojSubor1.Control = Me.BSimpleButtonXMLPopis
        resources.ApplyResources(Me.BLayoutControlItemZdrojSubor1, "BLayoutControlItemZdrojSubor1")
        Me.BLayoutControlItemZdrojSubor1.Location = New System.Drawing.Point(881, 219)
        Me.BLayoutControlItemZdrojSubor1.Name = "BLayoutControlItemZdrojSubor1"
        Me.BLayoutControlItemZdrojSubor1.Size = New System.Drawing.Size(163, 26)
        Me.BLayoutControlItemZdrojSubor1.TextVisible = False
        Me.BLayoutControlItemUcastnici.Control = Me.BCheckedComboBoxEditUcastnici
        Me.BLayoutControlItemUcastnici.Location = New System.Drawing.Point(783, 72)
        Me.BLayoutControlItemUcastnici.Name = "BLayoutControlItemUcastnici"
        Me.BLayoutControlItemUcastnici.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(Me.BLayoutControlItemUcastnici, "BLayoutControlItemUcastnici")
        Me.BLayoutControlItemUcastnici.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutKS2.Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutKS2, "LayoutKS2")
        Me.LayoutKS2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutKS2.Name = "LayoutKS2"
        Me.LayoutKS2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutKS2.TextSize = New System.Drawing.Size(64, 13)
        Me.BLayoutControlItemPanelOsoba.Control = Me.UPanelOsobaPrijemca
        resources.ApplyResources(Me.BLayoutControlItemPanelOsoba, "BLayoutControlItemPanelOsoba")
        Me.BLayoutControlItemPanelOsoba.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemPanelOsoba.Name = "BLayoutControlItemPanelOsoba"
    End Sub
End Class
End Namespace
