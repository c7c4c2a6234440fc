Namespace EcoSun.Win.Vtz
Partial Class EditPlynove
    Inherits EditZariadenieBase

    'Poznámka: Nasledujúca procedúra je vyžadovaná Návrhárom položiek 
    'Môže byť modifikovaná pomocou Návrhára položiek.  
    'Nepoužívajte s editovacím editorom kódu.
    <System.Diagnostics.DebuggerStepThrough()> _ 
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlynove))
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Options.UseFont = True
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Options.UseForeColor = True
        resources.ApplyResources(Me.GroupPodrobnosti, "GroupPodrobnosti")
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutGroup).ExpandButtonVisible = True
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem18, Me.LayoutControlItem6, Me.LayoutControlItemZodpovedny, Me.LayoutControlItem14, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.LayoutControlItem20})
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 180)
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.BaseLayoutItem).Name = "GroupPodrobnosti"
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        DirectCast(Me.GroupPodrobnosti, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(884, 204)
        Me.LayoutControlItem11.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        DirectCast(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 90)
        DirectCast(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem11"
        DirectCast(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(438, 30)
        DirectCast(Me.LayoutControlItem11, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem9.Control = Me.BTextEditTypoveOznacenie
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        DirectCast(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(488, 0)
        DirectCast(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem9"
        DirectCast(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(390, 30)
        DirectCast(Me.LayoutControlItem9, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem10.Control = Me.BTextEditRokVyroby
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        DirectCast(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(259, 0)
        DirectCast(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem10"
        DirectCast(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(229, 30)
        DirectCast(Me.LayoutControlItem10, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem7.Control = Me.BTextEditOsvedcenie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        DirectCast(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 60)
        DirectCast(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem7"
        DirectCast(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(438, 30)
        DirectCast(Me.LayoutControlItem7, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem18.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        DirectCast(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 30)
        DirectCast(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem18"
        DirectCast(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(878, 30)
        DirectCast(Me.LayoutControlItem18, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem6.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        DirectCast(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(438, 60)
        DirectCast(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem6"
        DirectCast(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(440, 30)
        DirectCast(Me.LayoutControlItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        DirectCast(Me.LayoutControlItemZodpovedny, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(438, 90)
        DirectCast(Me.LayoutControlItemZodpovedny, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemZodpovedny"
        DirectCast(Me.LayoutControlItemZodpovedny, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(440, 30)
        DirectCast(Me.LayoutControlItemZodpovedny, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem14.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        DirectCast(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 150)
        DirectCast(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem14"
        DirectCast(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(320, 30)
        DirectCast(Me.LayoutControlItem14, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem21.Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        DirectCast(Me.LayoutControlItem21, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(320, 150)
        DirectCast(Me.LayoutControlItem21, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem21"
        DirectCast(Me.LayoutControlItem21, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(346, 30)
        DirectCast(Me.LayoutControlItem21, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem22.Control = Me.BCheckEditVyhovujePrevadzke
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        DirectCast(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(666, 150)
        DirectCast(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem22"
        DirectCast(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(212, 30)
        DirectCast(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        DirectCast(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        Me.LayoutControlItem24.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        DirectCast(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        DirectCast(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem24"
        DirectCast(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(259, 30)
        DirectCast(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem20.Control = Me.BLookUpEditXnoZariadenieElektricke
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        DirectCast(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 120)
        DirectCast(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem20"
        DirectCast(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(878, 30)
        DirectCast(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Font = CType(resources.GetObject("GroupHlavny.AppearanceGroup.Font"), System.Drawing.Font)
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.LayoutItemContainer).AppearanceGroup.Options.UseFont = True
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.LayoutGroup).CaptionImage = CType(resources.GetObject("GroupHlavny.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavny, "GroupHlavny")
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItemPrevadzka, Me.LayoutControlItem2, Me.LayoutControlItem17, Me.LayoutControlItem23, Me.LayoutControlItem19, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItemDefiniciaPrehliadok, Me.EmptySpaceItem6, Me.LayoutControlItem15})
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.BaseLayoutItem).Name = "GroupHlavny"
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        DirectCast(Me.GroupHlavny, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(884, 180)
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        DirectCast(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        DirectCast(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem8"
        DirectCast(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(437, 30)
        DirectCast(Me.LayoutControlItem8, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
        resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
        DirectCast(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 0)
        DirectCast(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemPrevadzka"
        DirectCast(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(441, 30)
        DirectCast(Me.LayoutControlItemPrevadzka, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        DirectCast(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 30)
        DirectCast(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem2"
        DirectCast(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(437, 30)
        DirectCast(Me.LayoutControlItem2, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem17.Control = Me.BLookUpEditXnoUmiestnenie
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        DirectCast(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 60)
        DirectCast(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem17"
        DirectCast(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(437, 30)
        DirectCast(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem23.Control = Me.BTextEditUmiestnenieText
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        DirectCast(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 60)
        DirectCast(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem23"
        DirectCast(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(441, 30)
        DirectCast(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        DirectCast(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 90)
        DirectCast(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem19"
        DirectCast(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(437, 30)
        DirectCast(Me.LayoutControlItem19, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem1.Control = Me.BTextEditEvidCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        DirectCast(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(667, 30)
        DirectCast(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem1"
        DirectCast(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(211, 30)
        DirectCast(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        DirectCast(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(72, 13)
        DirectCast(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        Me.LayoutControlItem5.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        DirectCast(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 30)
        DirectCast(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem5"
        DirectCast(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(230, 30)
        DirectCast(Me.LayoutControlItem5, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItemDefiniciaPrehliadok.Control = Me.BSimpleButtonDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItemDefiniciaPrehliadok, "LayoutControlItemDefiniciaPrehliadok")
        DirectCast(Me.LayoutControlItemDefiniciaPrehliadok, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(695, 90)
        DirectCast(Me.LayoutControlItemDefiniciaPrehliadok, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItemDefiniciaPrehliadok"
        DirectCast(Me.LayoutControlItemDefiniciaPrehliadok, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(183, 60)
        DirectCast(Me.LayoutControlItemDefiniciaPrehliadok, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        DirectCast(Me.LayoutControlItemDefiniciaPrehliadok, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        DirectCast(Me.EmptySpaceItem6, DevExpress.XtraLayout.EmptySpaceItem).AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        DirectCast(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(437, 90)
        DirectCast(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem6"
        DirectCast(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(258, 60)
        DirectCast(Me.EmptySpaceItem6, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        DirectCast(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 120)
        DirectCast(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem15"
        DirectCast(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(437, 30)
        DirectCast(Me.LayoutControlItem15, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        DirectCast(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 122)
        DirectCast(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem13"
        DirectCast(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(440, 30)
        DirectCast(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(106, 13)
        DirectCast(Me.LayoutControlGroupObsluha, DevExpress.XtraLayout.LayoutGroup).CaptionImage = My.Resources.Resources.Members
        DirectCast(Me.LayoutControlGroupObsluha, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31})
        DirectCast(Me.LayoutControlGroupObsluha, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        DirectCast(Me.LayoutControlGroupObsluha, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlGroupObsluha"
        DirectCast(Me.LayoutControlGroupObsluha, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        DirectCast(Me.LayoutControlGroupObsluha, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(876, 245)
        resources.ApplyResources(Me.LayoutControlGroupObsluha, "LayoutControlGroupObsluha")
        Me.UPanelGridObsluhaVTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObsluhaVTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridObsluhaVTZ.DataObjectType = Nothing
        Me.UPanelGridObsluhaVTZ.DataSource = Nothing
        Me.UPanelGridObsluhaVTZ.DataTypeCollection = Nothing
        Me.UPanelGridObsluhaVTZ.DC_Postfix = ""
        Me.UPanelGridObsluhaVTZ.filteringUIContext = Nothing
        Me.UPanelGridObsluhaVTZ.FormatColumnsDict = Nothing
        Me.UPanelGridObsluhaVTZ.GridID = Nothing
        Me.UPanelGridObsluhaVTZ.GridStatusBar = 0
        Me.UPanelGridObsluhaVTZ.IsLinqDatasource = False
        Me.UPanelGridObsluhaVTZ.jePrezeraciMod = False
        Me.UPanelGridObsluhaVTZ.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridObsluhaVTZ, "UPanelGridObsluhaVTZ")
        Me.UPanelGridObsluhaVTZ.MaSumary = False
        DirectCast(Me.UPanelGridObsluhaVTZ, System.Windows.Forms.Control).Name = "UPanelGridObsluhaVTZ"
        Me.UPanelGridObsluhaVTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObsluhaVTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridObsluhaVTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridObsluhaVTZ.NotSaveRestore = False
        Me.UPanelGridObsluhaVTZ.oAplikaciaData = Nothing
        Me.UPanelGridObsluhaVTZ.oAplikaciaWin = Nothing
        Me.UPanelGridObsluhaVTZ.ObdobiePanelu = Nothing
        DirectCast(Me.UPanelGridObsluhaVTZ, ObneDor.Fw.Win.bPanelData).ParentPanel = Nothing
        Me.UPanelGridObsluhaVTZ.PivotForm = Nothing
        Me.UPanelGridObsluhaVTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridObsluhaVTZ.PriamaTlac = False
        Me.UPanelGridObsluhaVTZ.QuickSearchEnabled = False
        Me.UPanelGridObsluhaVTZ.RiadkovaEditacia = False
        Me.UPanelGridObsluhaVTZ.RokVisible = False
        Me.UPanelGridObsluhaVTZ.SchovavatTooBar = False
        Me.UPanelGridObsluhaVTZ.SchovavatZalozku = False
        Me.UPanelGridObsluhaVTZ.Uow = Nothing
        Me.UPanelGridObsluhaVTZ.UseQuickSearch = True
        Me.UPanelGridObsluhaVTZ.ZakazKopia = False
        Me.LayoutControlItem31.Control = Me.UPanelGridObsluhaVTZ
        DirectCast(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        DirectCast(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem31"
        DirectCast(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(876, 245)
        DirectCast(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(0, 0)
        DirectCast(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPlynove"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        DirectCast(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        DirectCast(Me.BTextEditPrevadzkovyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditVybusnaKoncentracia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditVyhrevnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditMernaHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BEnumGridLookUpEditDruhZemnehoPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditPrikon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditVstupnyPretlakPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditPrevTeplotaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditPrevTeplotaOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditTlakPlynuNadoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditPrevTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditIstenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BEnumGridLookUpEditPalivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BEnumGridLookUpEditPracovneMedium.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditVystupnaTeplotaPary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditMinTeplotaNapVody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditMaxPrevTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditMaxPrevTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditMnozVyrobPary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditElPrikonKotla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditVykon40_30St.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCalcEditVykon80_60St.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditDruhPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoZariadenieElektricke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditObsahChladiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditDlzkaPlynovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditPrietokPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditPretlakPlynu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroupZakladneParametre, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItemDruhZemnehoPlynu, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroupTechnickaDokumentacia, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
