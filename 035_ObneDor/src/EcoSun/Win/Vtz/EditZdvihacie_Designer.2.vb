Namespace EcoSun.Win.Vtz
Partial Class EditZdvihacie
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'Poznámka: Nasledujúca procedúra je vyžadovaná Windows Form Designerom
    'Môže sa upravovať pomocou Windows Form Designera. Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZdvihacie))
        CType(Me.BTextEditEvidCislo.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidCislo.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.RtFpanel1, "RtFpanel1")
        Me.RtFpanel1.Name = "RtFpanel1"
        Me.RtFpanel1.ParentPanel = Nothing
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavny, Me.GroupPodrobnosti})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(884, 640)
        Me.LayoutControlGroup1.TextVisible = False
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 384)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(884, 256)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup6, Me.LayoutControlGroup9, Me.LayoutControlGroup5, Me.LayoutControlGroup7, Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup8, Me.LayoutControlGroupTechnickaDokumentacia, Me.LayoutControlGroupObsluha})
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.TechnickeParametre
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.TabbedControlGroup2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(876, 223)
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 223)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(10, 0)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup10
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(866, 223)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup10, Me.LayoutControlGroup11, Me.LayoutControlGroup12, Me.LayoutControlGroup13})
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItemOvladanie, Me.LayoutControlItemDruhPohonu, Me.LayoutControlItemMenovitaRychlost, Me.LayoutControlItemZdvih, Me.LayoutControlItemRozpatieVylozenie})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(858, 193)
        Me.LayoutControlItem17.Control = Me.BTextEditZdvihNosnost
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(102, 13)
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(858, 13)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(259, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(599, 180)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOvladanie.Control = Me.BTextEditZdvihOvladanie
        resources.ApplyResources(Me.LayoutControlItemOvladanie, "LayoutControlItemOvladanie")
        Me.LayoutControlItemOvladanie.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemOvladanie.Name = "LayoutControlItemOvladanie"
        Me.LayoutControlItemOvladanie.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItemOvladanie.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemDruhPohonu.Control = Me.BTextEditZdvihPohon
        resources.ApplyResources(Me.LayoutControlItemDruhPohonu, "LayoutControlItemDruhPohonu")
        Me.LayoutControlItemDruhPohonu.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemDruhPohonu.Name = "LayoutControlItemDruhPohonu"
        Me.LayoutControlItemDruhPohonu.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItemDruhPohonu.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemMenovitaRychlost.Control = Me.BCalcEditMenovitaRychlost
        Me.LayoutControlItemMenovitaRychlost.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemMenovitaRychlost.Name = "LayoutControlItemMenovitaRychlost"
        Me.LayoutControlItemMenovitaRychlost.Size = New System.Drawing.Size(259, 30)
        resources.ApplyResources(Me.LayoutControlItemMenovitaRychlost, "LayoutControlItemMenovitaRychlost")
        Me.LayoutControlItemMenovitaRychlost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMenovitaRychlost.TextSize = New System.Drawing.Size(114, 13)
        Me.LayoutControlItemMenovitaRychlost.TextToControlDistance = 5
        Me.LayoutControlItemZdvih.Control = Me.BCalcEditZdvih
        Me.LayoutControlItemZdvih.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemZdvih.Name = "LayoutControlItemZdvih"
        Me.LayoutControlItemZdvih.Size = New System.Drawing.Size(259, 30)
        resources.ApplyResources(Me.LayoutControlItemZdvih, "LayoutControlItemZdvih")
        Me.LayoutControlItemZdvih.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemRozpatieVylozenie.Control = Me.BCalcEditRozpatieVylozenie
        Me.LayoutControlItemRozpatieVylozenie.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemRozpatieVylozenie.Name = "LayoutControlItemRozpatieVylozenie"
        Me.LayoutControlItemRozpatieVylozenie.Size = New System.Drawing.Size(259, 30)
        resources.ApplyResources(Me.LayoutControlItemRozpatieVylozenie, "LayoutControlItemRozpatieVylozenie")
        Me.LayoutControlItemRozpatieVylozenie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemRozpatieVylozenie.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItemRozpatieVylozenie.TextToControlDistance = 5
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTypViazaciehoProstriedku, Me.LayoutControlItemDruhViazaciehoProstriedku, Me.LayoutControlItemPriemer, Me.LayoutControlItemPocetDrotovPramenov, Me.LayoutControlItemHrubkaClankovRetaze, Me.LayoutControlItemSirkaClankovRetaze, Me.LayoutControlItemRoztecClankovRetaze, Me.LayoutControlItemTrieda, Me.LayoutControlItemDlzka, Me.LayoutControlItemVaha, Me.EmptySpaceItem7})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(858, 193)
        Me.LayoutControlItemTypViazaciehoProstriedku.Control = Me.BEnumGridLookUpEditTypViazaciehoProstriedku
        resources.ApplyResources(Me.LayoutControlItemTypViazaciehoProstriedku, "LayoutControlItemTypViazaciehoProstriedku")
        Me.LayoutControlItemTypViazaciehoProstriedku.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTypViazaciehoProstriedku.Name = "LayoutControlItemTypViazaciehoProstriedku"
        Me.LayoutControlItemTypViazaciehoProstriedku.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItemTypViazaciehoProstriedku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemTypViazaciehoProstriedku.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItemTypViazaciehoProstriedku.TextToControlDistance = 5
        Me.LayoutControlItemDruhViazaciehoProstriedku.Control = Me.BLookUpEditXnoDruhViazaciehoProstriedku
        resources.ApplyResources(Me.LayoutControlItemDruhViazaciehoProstriedku, "LayoutControlItemDruhViazaciehoProstriedku")
        Me.LayoutControlItemDruhViazaciehoProstriedku.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDruhViazaciehoProstriedku.Name = "LayoutControlItemDruhViazaciehoProstriedku"
        Me.LayoutControlItemDruhViazaciehoProstriedku.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItemDruhViazaciehoProstriedku.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDruhViazaciehoProstriedku.TextSize = New System.Drawing.Size(133, 13)
        Me.LayoutControlItemDruhViazaciehoProstriedku.TextToControlDistance = 5
        Me.LayoutControlItemPriemer.Control = Me.BCalcEditPriemer
        resources.ApplyResources(Me.LayoutControlItemPriemer, "LayoutControlItemPriemer")
        Me.LayoutControlItemPriemer.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemPriemer.Name = "LayoutControlItemPriemer"
        Me.LayoutControlItemPriemer.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItemPriemer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPriemer.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItemPriemer.TextToControlDistance = 5
        Me.LayoutControlItemPocetDrotovPramenov.Control = Me.BCalcEditPocetDrotovPramenov
        resources.ApplyResources(Me.LayoutControlItemPocetDrotovPramenov, "LayoutControlItemPocetDrotovPramenov")
        Me.LayoutControlItemPocetDrotovPramenov.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemPocetDrotovPramenov.Name = "LayoutControlItemPocetDrotovPramenov"
        Me.LayoutControlItemPocetDrotovPramenov.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItemPocetDrotovPramenov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPocetDrotovPramenov.TextSize = New System.Drawing.Size(137, 13)
        Me.LayoutControlItemPocetDrotovPramenov.TextToControlDistance = 5
        Me.LayoutControlItemHrubkaClankovRetaze.Control = Me.BCalcEditHrubkaClankovRetaze
        resources.ApplyResources(Me.LayoutControlItemHrubkaClankovRetaze, "LayoutControlItemHrubkaClankovRetaze")
        Me.LayoutControlItemHrubkaClankovRetaze.Location = New System.Drawing.Point(283, 0)
        Me.LayoutControlItemHrubkaClankovRetaze.Name = "LayoutControlItemHrubkaClankovRetaze"
        Me.LayoutControlItemHrubkaClankovRetaze.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItemHrubkaClankovRetaze.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemHrubkaClankovRetaze.TextSize = New System.Drawing.Size(135, 13)
        Me.LayoutControlItemHrubkaClankovRetaze.TextToControlDistance = 5
        Me.LayoutControlItemSirkaClankovRetaze.Control = Me.BCalcEditSirkaClankovRetaze
        resources.ApplyResources(Me.LayoutControlItemSirkaClankovRetaze, "LayoutControlItemSirkaClankovRetaze")
        Me.LayoutControlItemSirkaClankovRetaze.Location = New System.Drawing.Point(283, 30)
        Me.LayoutControlItemSirkaClankovRetaze.Name = "LayoutControlItemSirkaClankovRetaze"
        Me.LayoutControlItemSirkaClankovRetaze.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItemSirkaClankovRetaze.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSirkaClankovRetaze.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItemSirkaClankovRetaze.TextToControlDistance = 5
        Me.LayoutControlItemRoztecClankovRetaze.Control = Me.BCalcEditRoztecClankovRetaze
        resources.ApplyResources(Me.LayoutControlItemRoztecClankovRetaze, "LayoutControlItemRoztecClankovRetaze")
        Me.LayoutControlItemRoztecClankovRetaze.Location = New System.Drawing.Point(283, 60)
        Me.LayoutControlItemRoztecClankovRetaze.Name = "LayoutControlItemRoztecClankovRetaze"
        Me.LayoutControlItemRoztecClankovRetaze.Size = New System.Drawing.Size(282, 60)
        Me.LayoutControlItemRoztecClankovRetaze.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemRoztecClankovRetaze.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItemRoztecClankovRetaze.TextToControlDistance = 5
        Me.LayoutControlItemTrieda.Control = Me.BTextEditTrieda
        resources.ApplyResources(Me.LayoutControlItemTrieda, "LayoutControlItemTrieda")
        Me.LayoutControlItemTrieda.Location = New System.Drawing.Point(565, 0)
        Me.LayoutControlItemTrieda.Name = "LayoutControlItemTrieda"
        Me.LayoutControlItemTrieda.Size = New System.Drawing.Size(293, 30)
        Me.LayoutControlItemTrieda.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemDlzka.Control = Me.BCalcEditDlzka
        resources.ApplyResources(Me.LayoutControlItemDlzka, "LayoutControlItemDlzka")
        Me.LayoutControlItemDlzka.Location = New System.Drawing.Point(565, 30)
        Me.LayoutControlItemDlzka.Name = "LayoutControlItemDlzka"
        Me.LayoutControlItemDlzka.Size = New System.Drawing.Size(293, 30)
        Me.LayoutControlItemDlzka.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemVaha.Control = Me.BCalcEditVaha
        resources.ApplyResources(Me.LayoutControlItemVaha, "LayoutControlItemVaha")
        Me.LayoutControlItemVaha.Location = New System.Drawing.Point(565, 60)
        Me.LayoutControlItemVaha.Name = "LayoutControlItemVaha"
        Me.LayoutControlItemVaha.Size = New System.Drawing.Size(293, 60)
        Me.LayoutControlItemVaha.TextSize = New System.Drawing.Size(102, 13)
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(858, 73)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhVozika, Me.EmptySpaceItem5, Me.LayoutControlItemTypVozika, Me.LayoutControlItem39, Me.LayoutControlItemPalivoVozika, Me.LayoutControlItemDruhTrakcieVozika})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(858, 193)
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlItemDruhVozika.Control = Me.BTextEditDruhVozika
        Me.LayoutControlItemDruhVozika.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhVozika.Name = "LayoutControlItemDruhVozika"
        Me.LayoutControlItemDruhVozika.Size = New System.Drawing.Size(319, 30)
        resources.ApplyResources(Me.LayoutControlItemDruhVozika, "LayoutControlItemDruhVozika")
        Me.LayoutControlItemDruhVozika.TextSize = New System.Drawing.Size(102, 13)
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(319, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(539, 193)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTypVozika.Control = Me.BTextEditTypVozika
        Me.LayoutControlItemTypVozika.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemTypVozika.Name = "LayoutControlItemTypVozika"
        Me.LayoutControlItemTypVozika.Size = New System.Drawing.Size(319, 30)
        resources.ApplyResources(Me.LayoutControlItemTypVozika, "LayoutControlItemTypVozika")
        Me.LayoutControlItemTypVozika.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem39.Control = Me.BCalcEditMaxVykonVozika
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(319, 73)
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemPalivoVozika.Control = Me.BEnumGridLookUpEditPalivoVozika
        Me.LayoutControlItemPalivoVozika.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemPalivoVozika.Name = "LayoutControlItemPalivoVozika"
        Me.LayoutControlItemPalivoVozika.Size = New System.Drawing.Size(319, 30)
        resources.ApplyResources(Me.LayoutControlItemPalivoVozika, "LayoutControlItemPalivoVozika")
        Me.LayoutControlItemPalivoVozika.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemDruhTrakcieVozika.Control = Me.BEnumGridLookUpEditDruhTrakcieVozika
        Me.LayoutControlItemDruhTrakcieVozika.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemDruhTrakcieVozika.Name = "LayoutControlItemDruhTrakcieVozika"
        Me.LayoutControlItemDruhTrakcieVozika.Size = New System.Drawing.Size(319, 30)
        resources.ApplyResources(Me.LayoutControlItemDruhTrakcieVozika, "LayoutControlItemDruhTrakcieVozika")
        Me.LayoutControlItemDruhTrakcieVozika.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPocetStanicNakladisk, Me.EmptySpaceItem1, Me.EmptySpaceItem8})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(858, 193)
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlItemPocetStanicNakladisk.Control = Me.BTextEditPocetStanicNakladisk
        Me.LayoutControlItemPocetStanicNakladisk.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPocetStanicNakladisk.Name = "LayoutControlItemPocetStanicNakladisk"
        Me.LayoutControlItemPocetStanicNakladisk.Size = New System.Drawing.Size(224, 30)
        resources.ApplyResources(Me.LayoutControlItemPocetStanicNakladisk, "LayoutControlItemPocetStanicNakladisk")
        Me.LayoutControlItemPocetStanicNakladisk.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPocetStanicNakladisk.TextSize = New System.Drawing.Size(111, 13)
        Me.LayoutControlItemPocetStanicNakladisk.TextToControlDistance = 5
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(224, 163)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(224, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(634, 193)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem22.Control = Me.UPanelGridPrehliadky
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem8.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem21.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem9.Control = Me.UPanelGridFileObrazky
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem1.Control = Me.RtFpanel1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem2.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        Me.LayoutControlGroup8.CaptionImage = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem31.Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        Me.LayoutControlGroupTechnickaDokumentacia.CaptionImage = CType(resources.GetObject("LayoutControlGroupTechnickaDokumentacia.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroupTechnickaDokumentacia, "LayoutControlGroupTechnickaDokumentacia")
        Me.LayoutControlGroupTechnickaDokumentacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroupTechnickaDokumentacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTechnickaDokumentacia.Name = "LayoutControlGroupTechnickaDokumentacia"
        Me.LayoutControlGroupTechnickaDokumentacia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTechnickaDokumentacia.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem16.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        Me.GroupHlavny.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavny.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavny.CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        Me.GroupHlavny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem32, Me.LayoutControlItem4, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem26, Me.LayoutControlItemDefiniciaPrehliadok, Me.LayoutControlItem35, Me.LayoutControlItemTZZ, Me.LayoutControlItem38})
        Me.GroupHlavny.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavny.Name = "GroupHlavny"
        Me.GroupHlavny.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavny.Size = New System.Drawing.Size(884, 180)
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem32.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(415, 0)
        Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
        Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(463, 30)
        Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem5.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(415, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem3.Control = Me.BTextEditEvidCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(662, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(216, 30)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(72, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        Me.LayoutControlItem26.Control = Me.BTextEditUmiestnenieText
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(415, 60)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(463, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemDefiniciaPrehliadok.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItemDefiniciaPrehliadok, "LayoutControlItemDefiniciaPrehliadok")
        Me.LayoutControlItemDefiniciaPrehliadok.Location = New System.Drawing.Point(662, 90)
        Me.LayoutControlItemDefiniciaPrehliadok.Name = "LayoutControlItemDefiniciaPrehliadok"
        Me.LayoutControlItemDefiniciaPrehliadok.Size = New System.Drawing.Size(216, 60)
        Me.LayoutControlItemDefiniciaPrehliadok.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDefiniciaPrehliadok.TextVisible = False
        Me.LayoutControlItem35.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemTZZ.Control = Me.BEnumGridLookUpEditTypZdvihaciehoZariadenia
        resources.ApplyResources(Me.LayoutControlItemTZZ, "LayoutControlItemTZZ")
        Me.LayoutControlItemTZZ.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemTZZ.Name = "LayoutControlItemTZZ"
        Me.LayoutControlItemTZZ.Size = New System.Drawing.Size(415, 30)
        Me.LayoutControlItemTZZ.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem38.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(415, 90)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(247, 60)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(102, 13)
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        Me.GroupPodrobnosti.ExpandButtonVisible = True
        Me.GroupPodrobnosti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem33, Me.LayoutControlItem15, Me.LayoutControlItem30, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem11, Me.LayoutControlItem13, Me.LayoutControlItemZodpovedny, Me.EmptySpaceItem6})
        Me.GroupPodrobnosti.Location = New System.Drawing.Point(0, 180)
        Me.GroupPodrobnosti.Name = "GroupPodrobnosti"
        Me.GroupPodrobnosti.OptionsItemText.TextToControlDistance = 5
        Me.GroupPodrobnosti.Size = New System.Drawing.Size(884, 204)
        Me.LayoutControlItem29.Control = Me.BLookUpEditXnoElektrickeZariadenie
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
    End Sub

End Class
End Namespace
