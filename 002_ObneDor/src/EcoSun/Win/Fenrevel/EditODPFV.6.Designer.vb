Namespace EcoSun.Win.Fenrevel
Partial Class EditODPFV
    Inherits EditDokladExterny

    'POZOR: Následujúca procedúra je vyžadovaná Windows Form Designer-om
    'Pri modifikácii použite Windows Form Designer.  
    'V editore kódu ju nemodifikujte.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditODPFV))
        BLayoutControlItemPanelOsoba.Size = New System.Drawing.Size(250, 85)
        BLayoutControlItemPanelOsoba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItemPanelOsoba.TextLocation = DevExpress.Utils.Locations.Right
        BLayoutControlItemPanelOsoba.TextSize = New System.Drawing.Size(138, 13)
        BLayoutControlItemPanelOsoba.TextToControlDistance = 5
        EmptySpaceItem2.Location = New System.Drawing.Point(0, 157)
        EmptySpaceItem2.Name = "EmptySpaceItem2"
        EmptySpaceItem2.Size = New System.Drawing.Size(1044, 62)
        BLayoutControlOsoba.Control = BSearchLookUpEditLinqOsoba
        resources.ApplyResources(BLayoutControlOsoba, "BLayoutControlOsoba")
        BLayoutControlOsoba.Location = New System.Drawing.Point(250, 48)
        BLayoutControlOsoba.Name = "BLayoutControlOsoba"
        BLayoutControlOsoba.Size = New System.Drawing.Size(252, 24)
        BLayoutControlOsoba.TextSize = New System.Drawing.Size(64, 13)
        BLayoutControlItem1.Control = BTextEditVS
        BLayoutControlItem1.Location = New System.Drawing.Point(514, 48)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Size = New System.Drawing.Size(257, 24)
        resources.ApplyResources(BLayoutControlItem1, "BLayoutControlItem1")
        BLayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        LayoutControlItemZodpovedny.Control = BLookUpEditZodpovedny
        LayoutControlItemZodpovedny.Location = New System.Drawing.Point(783, 24)
        LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        LayoutControlItemZodpovedny.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(64, 13)
        LayoutControlItem8.Control = BLookUpEditVytvorilPF
        resources.ApplyResources(LayoutControlItem8, "LayoutControlItem8")
        LayoutControlItem8.Location = New System.Drawing.Point(514, 24)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New System.Drawing.Size(257, 24)
        LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        BLayoutControlItemPacketaVydajneMiesto.Control = BTextEditPacketaVydajneMiesto
        resources.ApplyResources(BLayoutControlItemPacketaVydajneMiesto, "BLayoutControlItemPacketaVydajneMiesto")
        BLayoutControlItemPacketaVydajneMiesto.Location = New System.Drawing.Point(250, 72)
        BLayoutControlItemPacketaVydajneMiesto.Name = "BLayoutControlItemPacketaVydajneMiesto"
        BLayoutControlItemPacketaVydajneMiesto.Size = New System.Drawing.Size(252, 85)
        BLayoutControlItemPacketaVydajneMiesto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        BLayoutControlItemPacketaVydajneMiesto.TextSize = New System.Drawing.Size(114, 13)
        BLayoutControlItemPacketaVydajneMiesto.TextToControlDistance = 5
        BLayoutControlItem2.Control = BCheckEditPociatocnyStav
        resources.ApplyResources(BLayoutControlItem2, "BLayoutControlItem2")
        BLayoutControlItem2.Location = New System.Drawing.Point(0, 219)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Size = New System.Drawing.Size(245, 26)
        BLayoutControlItem2.TextVisible = False
        bLayoutControlItemPodmienky.Control = BTextEditDodaciePodmienky
        bLayoutControlItemPodmienky.Location = New System.Drawing.Point(245, 219)
        bLayoutControlItemPodmienky.Name = "bLayoutControlItemPodmienky"
        bLayoutControlItemPodmienky.Size = New System.Drawing.Size(519, 26)
        resources.ApplyResources(bLayoutControlItemPodmienky, "bLayoutControlItemPodmienky")
        bLayoutControlItemPodmienky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        bLayoutControlItemPodmienky.TextSize = New System.Drawing.Size(92, 13)
        bLayoutControlItemPodmienky.TextToControlDistance = 5
        BEmptySpaceItem2.Location = New System.Drawing.Point(771, 0)
        BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        BEmptySpaceItem2.Size = New System.Drawing.Size(12, 157)
        BEmptySpaceItem1.Location = New System.Drawing.Point(502, 0)
        BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        BEmptySpaceItem1.Size = New System.Drawing.Size(12, 157)
        EmptySpaceItem5.Location = New System.Drawing.Point(514, 72)
        EmptySpaceItem5.Name = "EmptySpaceItem5"
        EmptySpaceItem5.Size = New System.Drawing.Size(257, 85)
        BLayoutControlItem7.Control = BSearchLookUpPartner
        BLayoutControlItem7.Location = New System.Drawing.Point(783, 48)
        BLayoutControlItem7.Name = "BLayoutControlItem7"
        BLayoutControlItem7.Size = New System.Drawing.Size(261, 24)
        resources.ApplyResources(BLayoutControlItem7, "BLayoutControlItem7")
        BLayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        SplitterItemPolozky.Location = New System.Drawing.Point(0, 287)
        SplitterItemPolozky.Name = "SplitterItemPolozky"
        SplitterItemPolozky.Size = New System.Drawing.Size(1060, 10)
        GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView2.Name = "GridView2"
        GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView2.OptionsView.ShowGroupPanel = False
        GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView1.Name = "GridView1"
        GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView1.OptionsView.ShowGroupPanel = False
        GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView3.Name = "GridView3"
        GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView3.OptionsView.ShowGroupPanel = False
        resources.ApplyResources(EmptySpaceItem6, "EmptySpaceItem6")
        EmptySpaceItem6.Location = New System.Drawing.Point(649, 60)
        EmptySpaceItem6.Name = "EmptySpaceItem3"
        EmptySpaceItem6.Size = New System.Drawing.Size(74, 30)
        resources.ApplyResources(BarButtonItemZaloha, "BarButtonItemZaloha")
        BarButtonItemZaloha.Id = 19
        BarButtonItemZaloha.Name = "BarButtonItemZaloha"
        BarButtonItemZaloha.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        resources.ApplyResources(BarButtonItemGenerDL, "BarButtonItemGenerDL")
        BarButtonItemGenerDL.Id = 20
        BarButtonItemGenerDL.Name = "BarButtonItemGenerDL"
        resources.ApplyResources(BarButtonItemGenerFA, "BarButtonItemGenerFA")
        BarButtonItemGenerFA.Id = 21
        BarButtonItemGenerFA.Name = "BarButtonItemGenerFA"
        BXtraTabPageVykazPrace.ImageOptions.Image = My.Resources.Resources.VykazPrace
        BXtraTabPageVykazPrace.Name = "BXtraTabPageVykazPrace"
        BXtraTabPageVykazPrace.PageVisibleByUser = True
        BXtraTabPageVykazPrace.PageVisibleOnFirstStart = True
        BXtraTabPageVykazPrace.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(BXtraTabPageVykazPrace, "BXtraTabPageVykazPrace")
        BXtraTabPageVykazPrace.Visibility = True
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(BLayoutControl1)
        Me.Name = "EditODPFV"
        RokVisible = True
        Me.Controls.SetChildIndex(UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(BLayoutControl1, 0)
        CType(BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCennikyOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditSpecialnaCenaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCenaPrenajmuNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditBID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditCenaPrenajmu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditSpecialnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditKat5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditKat4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditKat3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditKat2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditDodaciePodmienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditPociatocnyStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditPacketaVydajneMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckedComboBoxEditUcastnici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxEditStavOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditPriznak2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditVytvorilOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditZalohaPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditVS_OBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxEditFormaUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BXtraTabControlOD, System.ComponentModel.ISupportInitialize).EndInit()
        BXtraTabControlOD.ResumeLayout(False)
        CType(BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditDoprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditVlBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinqOsoba2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinqPripad1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditKoeficient1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditKoeficient2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditRozvozVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditLinkaVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCalcEditPoradieVarA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditKat6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumSplatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumSplatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BGridLookUpEditFaktAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BGridLookUpEditXnoAdresaDorucenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatExp.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCisloDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BCheckEditFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinqOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BSearchLookUpEditLinqPripad1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BTextEditOdberZlava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLookUpEditVytvorilPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemPriznak2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemPriznak1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemTypVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layOsoba2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layKoeficient1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layKoeficient2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemCenaPrenajmu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemSpecialnaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemBID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemCenaPrenajmuNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemSpecialnaCenaNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layoutRozvozGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layoutRozvoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layoutLinka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layoutPoradie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(layCennikyOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupVycislenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutCMZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutCMCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemMarza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroupObjd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutDátu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutDanovePlnenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutDatumVystavenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutFakturacnaAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutVlBankovyUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutUcetFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutAdresaDorucenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutICDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemxPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemCOBJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelSumaPoSplatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemOdberZlava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemStavOBJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemStavOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemZdrojSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemZdrojSubor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemUcastnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutKS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemPanelOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemPacketaVydajneMiesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(bLayoutControlItemPodmienky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
