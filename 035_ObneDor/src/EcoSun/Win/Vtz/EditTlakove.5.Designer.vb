Namespace EcoSun.Win.Vtz
Partial Class EditTlakove
    Inherits EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTlakove))
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(280, 30)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(280, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(131, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(437, 30)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(441, 30)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpEditXnoZariadenieElektricke
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(878, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(131, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BLookUpEditXnoDruhMerania
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem34.Name = "LayoutControlItem13"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlGroupObsluha
        '
        Me.LayoutControlGroupObsluha.CaptionImage = My.Resources.Resources.Members
        Me.LayoutControlGroupObsluha.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.LayoutControlGroupObsluha.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupObsluha.Name = "LayoutControlGroupObsluha"
        Me.LayoutControlGroupObsluha.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupObsluha.Size = New System.Drawing.Size(876, 185)
        resources.ApplyResources(Me.LayoutControlGroupObsluha, "LayoutControlGroupObsluha")
        '
        'UPanelGridObsluhaVTZ
        '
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
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.UPanelGridObsluhaVTZ
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(876, 185)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EditTlakove
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTlakove"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlastPracPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUmiestnenieText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyhovujePrevadzke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisStavu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZariadenieElektricke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysDlzkaPotrubia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysPracovnaLatka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysVykonCerpadla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysMenovitaSvetlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysVypocPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysSkusPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPotSysNajvPracTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextPoSysNajPracPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBezpecSucinitel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastVystroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastPracTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVystupnaTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTeplNaplVody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyhrevnaPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEvidCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNajvPracTlak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSkusobnyTlak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupTechnickaDokumentacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDefiniciaPrehliadok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupObsluha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
