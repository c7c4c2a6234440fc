Partial Class EditOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOsoba))
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        Me.GroupAdresy.CaptionImageOptions.Image = CType(resources.GetObject("GroupAdresy.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupAdresy, "GroupAdresy")
        Me.GroupAdresy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.GroupAdresy.Location = New System.Drawing.Point(0, 0)
        Me.GroupAdresy.Name = "GroupAdresy"
        Me.GroupAdresy.OptionsItemText.TextToControlDistance = 5
        Me.GroupAdresy.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem4.AllowHotTrack = False
        Me.LayoutControlItem4.Control = Me.UPanelAdresy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem2.Control = Me.UPanelUlohy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlGroup7.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup7.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlGroup7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItem8.Control = Me.UPanelGridProjekty
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        Me.GroupPrilohy.CaptionImageOptions.Image = CType(resources.GetObject("GroupPrilohy.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPrilohy, "GroupPrilohy")
        Me.GroupPrilohy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.GroupPrilohy.Location = New System.Drawing.Point(0, 0)
        Me.GroupPrilohy.Name = "GroupPrilohy"
        Me.GroupPrilohy.OptionsItemText.TextToControlDistance = 5
        Me.GroupPrilohy.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem9.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayControlOsvedceniaOsoba.CaptionImageOptions.Image = CType(resources.GetObject("LayControlOsvedceniaOsoba.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayControlOsvedceniaOsoba, "LayControlOsvedceniaOsoba")
        Me.LayControlOsvedceniaOsoba.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem34})
        Me.LayControlOsvedceniaOsoba.Location = New System.Drawing.Point(0, 0)
        Me.LayControlOsvedceniaOsoba.Name = "LayControlOsvedceniaOsoba"
        Me.LayControlOsvedceniaOsoba.OptionsItemText.TextToControlDistance = 5
        Me.LayControlOsvedceniaOsoba.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem34.Control = Me.UPanelOsvedcenieOsoba
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        Me.LayoutControlGroupPracovnezaradenia.CaptionImageOptions.Image = My.Resources.Resources.employee
        resources.ApplyResources(Me.LayoutControlGroupPracovnezaradenia, "LayoutControlGroupPracovnezaradenia")
        Me.LayoutControlGroupPracovnezaradenia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35})
        Me.LayoutControlGroupPracovnezaradenia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPracovnezaradenia.Name = "LayoutControlGroupPracovnezaradenia"
        Me.LayoutControlGroupPracovnezaradenia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPracovnezaradenia.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem35.Control = Me.UPanelGridPracZarad
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        Me.GroupHlavna.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavna.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavna.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavna.CaptionImageOptions.Image = CType(resources.GetObject("GroupHlavna.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavna, "GroupHlavna")
        Me.GroupHlavna.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem20, Me.LayoutControlItem10, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem3})
        Me.GroupHlavna.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavna.Name = "GroupHlavna"
        Me.GroupHlavna.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavna.Size = New System.Drawing.Size(669, 117)
        Me.LayoutControlItem12.Control = Me.BLookUpTitul
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(198, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(165, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem20.Control = Me.BGridLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "item0"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(363, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem10.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(363, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem3.Control = Me.BLookUpOslovenie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.BTextEditMeno
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem5.Control = Me.BTextEditPriezvisko
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(198, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem6.Control = Me.BLookUpTitulZa
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(474, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(189, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(59, 13)
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(363, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(300, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 117)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup12
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(669, 87)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup12, Me.LayoutControlGroup10, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup12.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup12.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup12.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.ExpandButtonVisible = True
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTelefon, Me.LayoutControlItemMobil, Me.LayoutControlItem21, Me.LayoutControlItem13, Me.LayoutControlItemMail, Me.EmptySpaceItem1})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(665, 60)
        Me.LayoutControlItemTelefon.Control = Me.BLookUpEditXnoTelefon
        resources.ApplyResources(Me.LayoutControlItemTelefon, "LayoutControlItemTelefon")
        Me.LayoutControlItemTelefon.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemTelefon.Name = "LayoutControlItemTelefon"
        Me.LayoutControlItemTelefon.Size = New System.Drawing.Size(206, 30)
        Me.LayoutControlItemTelefon.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItemMobil.Control = Me.BLookUpEditXnoMobil
        resources.ApplyResources(Me.LayoutControlItemMobil, "LayoutControlItemMobil")
        Me.LayoutControlItemMobil.Location = New System.Drawing.Point(206, 30)
        Me.LayoutControlItemMobil.Name = "LayoutControlItemMobil"
        Me.LayoutControlItemMobil.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItemMobil.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem21.Control = Me.BTextEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(206, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem13.Control = Me.BLookUpFunkcia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItemMail.Control = Me.BLookUpEditXnoMail
        resources.ApplyResources(Me.LayoutControlItemMail, "LayoutControlItemMail")
        Me.LayoutControlItemMail.Location = New System.Drawing.Point(426, 30)
        Me.LayoutControlItemMail.Name = "LayoutControlItemMail"
        Me.LayoutControlItemMail.Size = New System.Drawing.Size(239, 30)
        Me.LayoutControlItemMail.TextSize = New System.Drawing.Size(59, 13)
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(426, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(239, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup10.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup10.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup10.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.ExpandButtonVisible = True
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItemAdresa, Me.LayoutControlItem18})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(665, 60)
        Me.LayoutControlItem15.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(185, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem14.Control = Me.BDateEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(185, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem16.Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(435, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(230, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItemAdresa.Control = Me.BLookUpEditXnoAdresa
        resources.ApplyResources(Me.LayoutControlItemAdresa, "LayoutControlItemAdresa")
        Me.LayoutControlItemAdresa.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemAdresa.Name = "LayoutControlItemAdresa"
        Me.LayoutControlItemAdresa.Size = New System.Drawing.Size(332, 30)
        Me.LayoutControlItemAdresa.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem18.Control = Me.BLookUpEditXnoPrechPobyt
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(332, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(333, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.ExpandButtonVisible = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(665, 60)
        Me.LayoutControlItem22.Control = Me.BLookUpStav
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem23.Control = Me.BLookUpDolezitost
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(220, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem24.Control = Me.BLookUpZdroj
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(440, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem25.Control = Me.BLookUpKategoria1
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem26.Control = Me.BLookUpKategoria2
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(220, 30)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(220, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem27.Control = Me.BLookUpKategoria3
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(440, 30)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(59, 13)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33, Me.LayoutControlItem28, Me.LayoutControlItem32, Me.LayoutControlItem37, Me.LayoutControlItemPlatnostIK, Me.LayoutControlItem36})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(665, 60)
        Me.LayoutControlItem33.Control = Me.BCheckEditOsobaJeSkolena
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(332, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        Me.LayoutControlItem28.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(166, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(166, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem32.Control = Me.BLookUpEditXpcLoginUzivatel
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(166, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem37.Control = Me.BDateEditDatumNastupu
        Me.LayoutControlItem37.Location = New System.Drawing.Point(332, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(166, 30)
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem37.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.LayoutControlItemPlatnostIK.Control = Me.BDateEditPlatnostIK
        Me.LayoutControlItemPlatnostIK.Location = New System.Drawing.Point(498, 0)
        Me.LayoutControlItemPlatnostIK.Name = "LayoutControlItemPlatnostIK"
        Me.LayoutControlItemPlatnostIK.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.LayoutControlItemPlatnostIK, "LayoutControlItemPlatnostIK")
        Me.LayoutControlItemPlatnostIK.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem36.Control = Me.BLookUpEditHS
        Me.LayoutControlItem36.Location = New System.Drawing.Point(332, 30)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(333, 30)
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(59, 13)
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlOsoba)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOsoba.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditOsoba"
        Me.Opacity = 0.0R
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlOsoba, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlOsoba.ResumeLayout(False)
        CType(Me.BCalcEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcProfesia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStatObcianstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMiestoPodnikania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezzSlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMenozSlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostIK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostIK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastupu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastupu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOsobaJeSkolena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOslovenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpDolezitost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastup.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNastup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystup.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenoZaSlobodna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPriezZaSlobodna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDatumNastup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDatumVystup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayOsobneCisloOSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPrilohy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayControlOsvedceniaOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPracovnezaradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMobil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPlatnostIK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
