Partial Class EditUlohaN
    Inherits EditUlohaBase

    'Poznámka: nasledujúci postup je vyžadovaný programom Windows Form Designer
    'Môže sa to upraviť pomocou programu Windows Form Designer.  
    'Neupravovať pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUlohaN))
        '
        'BCheckedComboBoxSleduju.Properties
        '
        Me.BCheckedComboBoxSleduju.Properties.IncrementalSearch = True
        '
        'BCheckedComboBoxSleduju
        '
        Me.BCheckedComboBoxSleduju.StyleController = Me.BLayoutControl1
        '
        'LayoutControlTerminDokonceniaDo
        '
        Me.LayoutControlTerminDokonceniaDo.Control = Me.BDateEditTerminDo
        resources.ApplyResources(Me.LayoutControlTerminDokonceniaDo, "LayoutControlTerminDokonceniaDo")
        Me.LayoutControlTerminDokonceniaDo.Location = New System.Drawing.Point(385, 238)
        Me.LayoutControlTerminDokonceniaDo.Name = "LayoutControlTerminDokonceniaDo"
        Me.LayoutControlTerminDokonceniaDo.Size = New System.Drawing.Size(307, 31)
        Me.LayoutControlTerminDokonceniaDo.TextSize = New System.Drawing.Size(88, 20)
        Me.LayoutControlTerminDokonceniaDo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTimeSpanEditTrvanie
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(208, 152)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(152, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlKat2
        '
        Me.LayoutControlKat2.Control = Me.BLookUpKat2
        resources.ApplyResources(Me.LayoutControlKat2, "LayoutControlKat2")
        Me.LayoutControlKat2.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlKat2.Name = "LayoutControlKat2"
        Me.LayoutControlKat2.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlKat2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlTag
        '
        Me.LayoutControlTag.Control = Me.BTextEditTag
        resources.ApplyResources(Me.LayoutControlTag, "LayoutControlTag")
        Me.LayoutControlTag.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlTag.Name = "LayoutControlTag"
        Me.LayoutControlTag.Size = New System.Drawing.Size(554, 30)
        Me.LayoutControlTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BDateEditZmeneneDo
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(269, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(304, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditCesta
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(200, 318)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditDayHours
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(140, 318)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(60, 30)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(341, 119)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemH2
        '
        Me.LayoutControlItemH2.Control = Me.BTextEditH2
        Me.LayoutControlItemH2.Location = New System.Drawing.Point(495, 152)
        Me.LayoutControlItemH2.Name = "LayoutControlItemH2"
        Me.LayoutControlItemH2.Size = New System.Drawing.Size(248, 30)
        resources.ApplyResources(Me.LayoutControlItemH2, "LayoutControlItemH2")
        Me.LayoutControlItemH2.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItemH1
        '
        Me.LayoutControlItemH1.Control = Me.BTextEditH1
        Me.LayoutControlItemH1.Location = New System.Drawing.Point(495, 122)
        Me.LayoutControlItemH1.Name = "LayoutControlItemH1"
        Me.LayoutControlItemH1.Size = New System.Drawing.Size(248, 30)
        resources.ApplyResources(Me.LayoutControlItemH1, "LayoutControlItemH1")
        Me.LayoutControlItemH1.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.BLinkLabelSpolocna
        resources.ApplyResources(Me.LayoutControlItem72, "LayoutControlItem72")
        Me.LayoutControlItem72.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(518, 30)
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.BLinkLabelPosta
        resources.ApplyResources(Me.LayoutControlItem75, "LayoutControlItem75")
        Me.LayoutControlItem75.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(743, 30)
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemUcastnici
        '
        Me.LayoutControlItemUcastnici.Control = Me.UPanelListViewUcastnici1
        resources.ApplyResources(Me.LayoutControlItemUcastnici, "LayoutControlItemUcastnici")
        Me.LayoutControlItemUcastnici.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItemUcastnici.Name = "LayoutControlItemUcastnici"
        Me.LayoutControlItemUcastnici.Size = New System.Drawing.Size(743, 78)
        Me.LayoutControlItemUcastnici.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemUcastnici.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLinkLabelNadUloha
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(645, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditPripadTermin
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 279)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(645, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditVynosyPlan
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 255)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(645, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditVynosy
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 279)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(645, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditPriznak1
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 471)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(784, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(40, 13)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditTrvaniePlan
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(651, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditTrvanie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(651, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckedComboBoxEditDalsieZariadenia
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(325, 122)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(326, 25)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(80, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.LayoutControlPripadObrazok, Me.layPripradStav, Me.layPripradPercenta, Me.layPripradDokonceny, Me.LayoutControlItemHistoria, Me.EmptySpaceItem12, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(695, 421)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.GroupUloha
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(675, 365)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupUloha, Me.GroupPodrobnosti, Me.GroupKalendar})
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        Me.GroupPodrobnosti.CaptionImageOptions.Image = CType(resources.GetObject("GroupPodrobnosti.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPriradeniaUlohy, Me.LayoutControlItem74, Me.LayoutControlItem47, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.LayoutControlItemKontakty, Me.EmptySpaceItem14, Me.BLayoutControlItem10, Me.EmptySpaceItem13, Me.BEmptySpaceItem1})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 0)
        Me.GroupPodrobnosti.Name = "GroupPriradenie"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(651, 315)
        '
        'GroupPriradeniaUlohy
        '
        resources.ApplyResources(Me.GroupPriradeniaUlohy, "GroupPriradeniaUlohy")
        Me.GroupPriradeniaUlohy.GroupBordersVisible = False
        Me.GroupPriradeniaUlohy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem53, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem55, Me.LayoutControlItem18, Me.LayoutControlKat1, Me.LayoutControlItemVykazPrac, Me.LayoutControlItem31, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItem87, Me.LayoutControlItem1, Me.LayoutControlItem7})
        Me.GroupPriradeniaUlohy.Location = New System.Drawing.Point(0, 0)
        Me.GroupPriradeniaUlohy.Name = "GroupPriradeniaUlohy"
        Me.GroupPriradeniaUlohy.OptionsItemText.TextToControlDistance = 5
        Me.GroupPriradeniaUlohy.Size = New System.Drawing.Size(651, 96)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.BGridLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem69
        '
        Me.LayoutControlItem69.Control = Me.BLookUpEditPrevadzka
        resources.ApplyResources(Me.LayoutControlItem69, "LayoutControlItem69")
        Me.LayoutControlItem69.Location = New System.Drawing.Point(233, 0)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.BLookUpEditZariadenie
        resources.ApplyResources(Me.LayoutControlItem70, "LayoutControlItem70")
        Me.LayoutControlItem70.Location = New System.Drawing.Point(440, 0)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditZadal
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(233, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.ImageComboBoxEditPriorita
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(440, 24)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditStav
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlKat1
        '
        Me.LayoutControlKat1.Control = Me.BLookUpKat1
        resources.ApplyResources(Me.LayoutControlKat1, "LayoutControlKat1")
        Me.LayoutControlKat1.Location = New System.Drawing.Point(233, 48)
        Me.LayoutControlKat1.MinSize = New System.Drawing.Size(134, 24)
        Me.LayoutControlKat1.Name = "LayoutControlKat1"
        Me.LayoutControlKat1.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlKat1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlKat1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItemVykazPrac
        '
        Me.LayoutControlItemVykazPrac.Control = Me.BLookUpEditXnoVykazPrac
        resources.ApplyResources(Me.LayoutControlItemVykazPrac, "LayoutControlItemVykazPrac")
        Me.LayoutControlItemVykazPrac.Location = New System.Drawing.Point(440, 48)
        Me.LayoutControlItemVykazPrac.Name = "LayoutControlItemVykazPrac"
        Me.LayoutControlItemVykazPrac.Size = New System.Drawing.Size(119, 24)
        Me.LayoutControlItemVykazPrac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemVykazPrac.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItemVykazPrac.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BLabelPracaTrvanie
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(559, 48)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(92, 24)
        Me.LayoutControlItem31.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(223, 0)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(430, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.BCheckedComboBoxDalsiZodp
        resources.ApplyResources(Me.LayoutControlItem87, "LayoutControlItem87")
        Me.LayoutControlItem87.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckedComboBoxDalsiVykon
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(233, 72)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(197, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckedComboBoxSleduju
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(440, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(211, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.BSimpleButtonOpakovanaUloha
        resources.ApplyResources(Me.LayoutControlItem74, "LayoutControlItem74")
        Me.LayoutControlItem74.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(223, 26)
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BSimpleButtonOpakovanaUlohaOdpojit
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(233, 96)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(197, 26)
        Me.LayoutControlItem47.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(430, 96)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 26)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 147)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(651, 168)
        '
        'LayoutControlItemKontakty
        '
        Me.LayoutControlItemKontakty.Control = Me.UPanelTokenKC1
        resources.ApplyResources(Me.LayoutControlItemKontakty, "LayoutControlItemKontakty")
        Me.LayoutControlItemKontakty.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItemKontakty.MaxSize = New System.Drawing.Size(0, 25)
        Me.LayoutControlItemKontakty.MinSize = New System.Drawing.Size(70, 25)
        Me.LayoutControlItemKontakty.Name = "LayoutControlItemKontakty"
        Me.LayoutControlItemKontakty.Size = New System.Drawing.Size(430, 25)
        Me.LayoutControlItemKontakty.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKontakty.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemKontakty.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(223, 96)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BSpinEditSablona
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(440, 96)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(139, 26)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(579, 96)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(72, 26)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(430, 122)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(221, 25)
        '
        'GroupUloha
        '
        Me.GroupUloha.AppearanceGroup.Options.UseFont = True
        Me.GroupUloha.CaptionImageOptions.Image = CType(resources.GetObject("GroupUloha.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupUloha, "GroupUloha")
        Me.GroupUloha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupZadanieUlohy, Me.GroupAktivita, Me.SplitterItem1})
        Me.GroupUloha.Location = New System.Drawing.Point(0, 0)
        Me.GroupUloha.Name = "GroupUloha"
        Me.GroupUloha.OptionsItemText.TextToControlDistance = 5
        Me.GroupUloha.Size = New System.Drawing.Size(651, 315)
        '
        'GroupZadanieUlohy
        '
        Me.GroupZadanieUlohy.AppearanceGroup.Font = CType(resources.GetObject("GroupZadanieUlohy.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupZadanieUlohy.AppearanceGroup.Options.UseFont = True
        Me.GroupZadanieUlohy.CaptionImageOptions.Image = CType(resources.GetObject("GroupZadanieUlohy.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupZadanieUlohy, "GroupZadanieUlohy")
        Me.GroupZadanieUlohy.GroupBordersVisible = False
        Me.GroupZadanieUlohy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem8, Me.LayoutControlItem42, Me.LayoutControlItem25, Me.LayoutControlItem54, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem41, Me.EmptySpaceItem5, Me.BLayoutControlItem7})
        Me.GroupZadanieUlohy.Location = New System.Drawing.Point(0, 0)
        Me.GroupZadanieUlohy.Name = "GroupZadanieUlohy"
        Me.GroupZadanieUlohy.OptionsItemText.TextToControlDistance = 5
        Me.GroupZadanieUlohy.Size = New System.Drawing.Size(651, 131)
        Me.GroupZadanieUlohy.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BDateEditTermin
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 97)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(468, 97)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(183, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BTextEditZadanie
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(190, 27)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(461, 24)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BCheckEditKalendar
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(335, 97)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(133, 24)
        Me.LayoutControlItem25.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.BGridLookUpPlanAktivita
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(60, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BCheckEditPripomienkaUloha
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(190, 97)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(89, 24)
        Me.LayoutControlItem50.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.DurationEditUloha
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(279, 97)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(56, 24)
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BMemoEditPopisUlohy
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(651, 46)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 121)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(651, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckZadana
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(651, 27)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'GroupAktivita
        '
        Me.GroupAktivita.AppearanceGroup.Font = CType(resources.GetObject("GroupAktivita.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupAktivita.AppearanceGroup.Options.UseFont = True
        Me.GroupAktivita.CaptionImageOptions.Image = CType(resources.GetObject("GroupAktivita.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupAktivita, "GroupAktivita")
        Me.GroupAktivita.GroupBordersVisible = False
        Me.GroupAktivita.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPopis, Me.layDatum, Me.layAktivita, Me.GroupPripadStav, Me.EmptySpaceItem2, Me.layVykonal, Me.BLayoutControlItem4, Me.BLayoutControlItem5})
        Me.GroupAktivita.Location = New System.Drawing.Point(0, 141)
        Me.GroupAktivita.Name = "GroupAktivita"
        Me.GroupAktivita.OptionsItemText.TextToControlDistance = 5
        Me.GroupAktivita.Size = New System.Drawing.Size(651, 174)
        Me.GroupAktivita.TextLocation = DevExpress.Utils.Locations.[Default]
        Me.GroupAktivita.TextVisible = False
        '
        'layPopis
        '
        Me.layPopis.Control = Me.BMemoEditKomentar
        resources.ApplyResources(Me.layPopis, "layPopis")
        Me.layPopis.Location = New System.Drawing.Point(0, 54)
        Me.layPopis.Name = "layPopis"
        Me.layPopis.Size = New System.Drawing.Size(651, 84)
        Me.layPopis.TextSize = New System.Drawing.Size(60, 13)
        '
        'layDatum
        '
        Me.layDatum.Control = Me.BDateEditZmenene
        resources.ApplyResources(Me.layDatum, "layDatum")
        Me.layDatum.Location = New System.Drawing.Point(357, 30)
        Me.layDatum.Name = "layDatum"
        Me.layDatum.Size = New System.Drawing.Size(110, 24)
        Me.layDatum.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.layDatum.TextVisible = False
        '
        'layAktivita
        '
        Me.layAktivita.Control = Me.BGridLookUpAktivita
        resources.ApplyResources(Me.layAktivita, "layAktivita")
        Me.layAktivita.Location = New System.Drawing.Point(0, 30)
        Me.layAktivita.Name = "layAktivita"
        Me.layAktivita.Size = New System.Drawing.Size(190, 24)
        Me.layAktivita.TextSize = New System.Drawing.Size(60, 13)
        '
        'GroupPripadStav
        '
        resources.ApplyResources(Me.GroupPripadStav, "GroupPripadStav")
        Me.GroupPripadStav.GroupBordersVisible = False
        Me.GroupPripadStav.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.EmptySpaceItem1, Me.EmptySpaceItem9, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.BLayoutControlItem1})
        Me.GroupPripadStav.Location = New System.Drawing.Point(0, 138)
        Me.GroupPripadStav.Name = "GroupPripadStav"
        Me.GroupPripadStav.OptionsItemText.TextToControlDistance = 5
        Me.GroupPripadStav.Size = New System.Drawing.Size(651, 36)
        Me.GroupPripadStav.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonDalsiKrok
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(84, 26)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(651, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(84, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(290, 26)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButtonPoduloha
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(468, 10)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonNovaUloha
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(374, 10)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextVisible = False
        Me.LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonPrilohy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(580, 10)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(71, 26)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(71, 26)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(71, 26)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(467, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(184, 24)
        '
        'layVykonal
        '
        Me.layVykonal.Control = Me.BLookUpVykonal
        resources.ApplyResources(Me.layVykonal, "layVykonal")
        Me.layVykonal.Location = New System.Drawing.Point(190, 30)
        Me.layVykonal.Name = "layVykonal"
        Me.layVykonal.Size = New System.Drawing.Size(167, 24)
        Me.layVykonal.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 0, 0, 0)
        Me.layVykonal.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckDokoncena
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(190, 30)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLabelControlNedokonceneUlohy
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(190, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"

    End Sub

End Class
