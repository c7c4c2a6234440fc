Namespace EcoSun.Win.Fenrevel
Partial Class EditCP
    Inherits EditDokladExterny

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCP))
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.EmptySpaceItem5, Me.BLayoutControlItem26, Me.BLayoutControlItem27, Me.BLayoutControlItem28, Me.BLayoutControlItem29, Me.BLayoutControlItem30, Me.BLayoutControlItem31, Me.BLayoutControlItem32, Me.BLayoutControlItem33, Me.BLayoutControlItem34, Me.BLayoutControlItem35, Me.BLayoutControlItem36, Me.BLayoutControlItem37, Me.EmptySpaceItem7})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(967, 260)
        resources.ApplyResources(Me.BLayoutControlGroup3, "BLayoutControlGroup3")
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCalcEditDopravneNaklady
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(242, 24)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(158, 24)
        resources.ApplyResources(Me.BLayoutControlItem24, "BLayoutControlItem24")
        Me.BLayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextToControlDistance = 0
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BCalcEditNakladyNaMontaz
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(242, 0)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(158, 24)
        resources.ApplyResources(Me.BLayoutControlItem25, "BLayoutControlItem25")
        Me.BLayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextToControlDistance = 0
        Me.BLayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(967, 92)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BCalcEditDodatocneStavebneUpravy
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(242, 48)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(158, 24)
        resources.ApplyResources(Me.BLayoutControlItem26, "BLayoutControlItem26")
        Me.BLayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem26.TextToControlDistance = 0
        Me.BLayoutControlItem26.TextVisible = False
        '
        'BLayoutControlItem27
        '
        Me.BLayoutControlItem27.Control = Me.BCalcEditZhotoveniePrudu
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(242, 72)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(158, 24)
        Me.BLayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem27.TextVisible = False
        '
        'BLayoutControlItem28
        '
        Me.BLayoutControlItem28.Control = Me.BCalcEditInzPovStatPozPos
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(242, 96)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(158, 24)
        Me.BLayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem28.TextVisible = False
        '
        'BLayoutControlItem29
        '
        Me.BLayoutControlItem29.Control = Me.BCalcEditExtraNaklady
        Me.BLayoutControlItem29.Location = New System.Drawing.Point(242, 120)
        Me.BLayoutControlItem29.Name = "BLayoutControlItem29"
        Me.BLayoutControlItem29.Size = New System.Drawing.Size(158, 24)
        Me.BLayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem29.TextVisible = False
        '
        'BLayoutControlItem30
        '
        Me.BLayoutControlItem30.Control = Me.BCalcEditIneSubdodavky
        Me.BLayoutControlItem30.Location = New System.Drawing.Point(242, 144)
        Me.BLayoutControlItem30.Name = "BLayoutControlItem30"
        Me.BLayoutControlItem30.Size = New System.Drawing.Size(158, 24)
        Me.BLayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem30.TextVisible = False
        '
        'BLayoutControlItem31
        '
        Me.BLayoutControlItem31.Control = Me.BLabel1
        Me.BLayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem31.Name = "BLayoutControlItem31"
        Me.BLayoutControlItem31.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem31.TextVisible = False
        '
        'BLayoutControlItem32
        '
        Me.BLayoutControlItem32.Control = Me.BLabel2
        Me.BLayoutControlItem32.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem32.Name = "BLayoutControlItem32"
        Me.BLayoutControlItem32.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem32.TextVisible = False
        '
        'BLayoutControlItem33
        '
        Me.BLayoutControlItem33.Control = Me.BLabel3
        Me.BLayoutControlItem33.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem33.Name = "BLayoutControlItem33"
        Me.BLayoutControlItem33.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem33.TextVisible = False
        '
        'BLayoutControlItem34
        '
        Me.BLayoutControlItem34.Control = Me.BLabel4
        Me.BLayoutControlItem34.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem34.Name = "BLayoutControlItem34"
        Me.BLayoutControlItem34.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem34.TextVisible = False
        '
        'BLayoutControlItem35
        '
        Me.BLayoutControlItem35.Control = Me.BLabel5
        Me.BLayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem35.Name = "BLayoutControlItem35"
        Me.BLayoutControlItem35.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem35.TextVisible = False
        '
        'BLayoutControlItem36
        '
        Me.BLayoutControlItem36.Control = Me.BLabel6
        Me.BLayoutControlItem36.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem36.Name = "BLayoutControlItem36"
        Me.BLayoutControlItem36.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem36.TextVisible = False
        '
        'BLayoutControlItem37
        '
        Me.BLayoutControlItem37.Control = Me.BLabel7
        Me.BLayoutControlItem37.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem37.Name = "BLayoutControlItem37"
        Me.BLayoutControlItem37.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem37.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(567, 168)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.AllowHotTrack = True
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 309)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(993, 10)
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(649, 60)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(74, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.AllowHotTrack = False
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(816, 246)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditCP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BComboBoxEditPrepocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlatobnePodmienky3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaruka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlatnostText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDodanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlatobnePodmienky2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlatobnePodmienky1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredajnaCenaPoZlave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKonecnaMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditFinalnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRezerva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxVyskaProviz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaProvizie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSucetProvizii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditIneSubdodavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditExtraNaklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditInzPovStatPozPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZhotoveniePrudu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDodatocneStavebneUpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakladyNaMontaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDopravneNaklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlavaPMEur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubaMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKonecnaProvizia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocet3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocet2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocet1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaklProvOZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyslednaMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKonecnaProviziaPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocet3Percenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocet2Percenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocet1Percenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaklProvOZPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyslednaMarzaPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredajnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlavaPMPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHrubaMarzaPercenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSucet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSluzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakupZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZadatVelicinyManualne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrenajomCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpecialnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrenajomCenaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecialnaCenaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKatalog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1CisloCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlCP.ResumeLayout(False)
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDodaciePodmienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOdberZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNakupZariadeniaPoZlave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZlavaVPercentachZNakupuZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZKatalógu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutKS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatnostText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatobnePodmienky2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDodanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZaruka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatobnePodmienky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlatobnePodmienky3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMarza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNakupZariadeniaPoZlave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZlavaVPercentachZNakupuZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupCenovaPonuka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDátu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutFakturacnaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutICDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutKS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdberZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutKontaktnaOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlocha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSpecialnaCenaNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrenajomCenaNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSpecialnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrenajomCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZadavatVelicinyManualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
