Namespace EcoSun.Win.Vtz
Partial Class EditZdvihacie
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZdvihacie))
        Me.LayoutControlItem29.Size = New System.Drawing.Size(392, 30)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem10.Control = Me.BTextEditTypoveOznacenie
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(492, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(386, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem7.Control = Me.BTextEditRokVyroby
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(286, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(206, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem33.Control = Me.BLookUpEditXnoDruhZariadenia
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(438, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem15.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(438, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem30.Control = Me.BLookUpEditXnoZeriavovaDraha
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(392, 120)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(486, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem12.Control = Me.BLookUpEditXnoStav
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem14.Control = Me.BTextEditPopisStavu
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(289, 150)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem25.Control = Me.BCheckEditVyhovujePrevadzke
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(601, 150)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem27.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItem11.Control = Me.BTextEditOsvedcenie
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(438, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(113, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        Me.LayoutControlItem13.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(438, 60)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(102, 13)
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditXnoZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(438, 30)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(102, 13)
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(438, 90)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(440, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem28.Name = "LayoutControlItem13"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem34.Control = Me.BEnumGridLookUpEditTypZdvihaciehoZariadenia
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem34.Name = "LayoutControlItem35"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem37.Control = Me.BLookUpEditXnoSkupinaDruh
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(440, 90)
        Me.LayoutControlItem37.Name = "LayoutControlItem33"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(253, 60)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem19.Control = Me.BEnumGridLookUpEditTypViazaciehoProstriedku
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem19.Name = "LayoutControlItem35"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem23.Control = Me.BLookUpEditXnoDruhViazaciehoProstriedku
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem23.Name = "LayoutControlItem2"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(507, 30)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlGroupObsluha.CaptionImage = My.Resources.Resources.Members
        Me.LayoutControlGroupObsluha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18})
        Me.LayoutControlGroupObsluha.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObsluha.Name = "LayoutControlGroupObsluha"
        Me.LayoutControlGroupObsluha.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObsluha.Size = New System.Drawing.Size(876, 223)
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
        Me.UPanelGridObsluhaVTZ.Name = "UPanelGridObsluhaVTZ"
        Me.UPanelGridObsluhaVTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObsluhaVTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridObsluhaVTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridObsluhaVTZ.NotSaveRestore = False
        Me.UPanelGridObsluhaVTZ.oAplikaciaData = Nothing
        Me.UPanelGridObsluhaVTZ.oAplikaciaWin = Nothing
        Me.UPanelGridObsluhaVTZ.ObdobiePanelu = Nothing
        Me.UPanelGridObsluhaVTZ.ParentPanel = Nothing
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
        Me.LayoutControlItem18.Control = Me.UPanelGridObsluhaVTZ
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(876, 223)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZdvihacie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditRozpatieVylozenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdvih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenovitaRychlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetStanicNakladisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhTrakcieVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPalivoVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxVykonVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhVozika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVaha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSirkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRoztecClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubkaClankovRetaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetDrotovPramenov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypViazaciehoProstriedku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTrieda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypZdvihaciehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZeriavovaDraha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoElektrickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZdvihPohon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZdvihOvladanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZdvihNosnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOvladanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPohonu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenovitaRychlost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZdvih, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRozpatieVylozenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypViazaciehoProstriedku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhViazaciehoProstriedku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPriemer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocetDrotovPramenov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHrubkaClankovRetaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSirkaClankovRetaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRoztecClankovRetaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTrieda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDlzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhVozika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypVozika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPalivoVozika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhTrakcieVozika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocetStanicNakladisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTechnickaDokumentacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTZZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
