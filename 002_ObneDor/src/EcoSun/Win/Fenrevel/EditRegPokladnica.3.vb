' Sets up and drives an editor form for the EditRP record and the device behind it. InitProperties
' binds the editors to EditRP, opens the grids for cards, device items, departments and receipts,
' and seeds the price-type selector. Every device call goes through the `rp` object, which
' NastavKniznicu picks from the manufacturer, so it must be set before any read, write or list
' call. A change of manufacturer or country queues NastavDatasourceTyp and NastavZalozky with
' BeginInvoke to reload the type, price-list and point-of-sale lists and switch the visible tabs.
' Changes in initialization state are passed to listeners through OnInitializeChanged.
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.FiskalProPortalAPI
Imports CO = DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditRegPokladnica
    Inherits Fw.Win._frmEditDetail


    ''' <summary>
    ''' Builds the whole form state once; the order matters, because the price selector needs the
    ''' card grid and the helper created here, and the device library must exist before any list is
    ''' loaded.
    ''' </summary>
    Private Sub InitProperties()

        ' Cards are loaded through their own unit of work, not the edited object's, and the
        ' CenyNaKarte helper attached to it is the same instance later passed to VyberTypuCeny1.
        unitPreKarty = New Data.UnitOfWorkEcoSun(AplikaciaData)
        unitPreKarty.PomocnyObjekt = New Data.CenyNaKarte()
        lCenyNaKarte = unitPreKarty.PomocnyObjekt
        lCenyNaKarte.VsetkySklady = True




        TabbedControlGroup1.SelectedTabPageIndex = 0
        BindXpoTextEdit(BTextEditPoradoveCisloRP, NameOf(EditRP.PoradoveCisloRP))
        BindXpoTextEdit(BTextEditMeno, NameOf(EditRP.Meno))
        BindXpoTextEdit(BTextEditHeslo, NameOf(EditRP.Heslo))
        BindImageComboBoxEditEnum(BImageComboBoxEditVyrobca, GetType(Data.eVyrobcaRP), NameOf(EditRP.Vyrobca), False)
        BindImageComboBoxEditEnum(BImageComboBoxEditKrajina, GetType(Data.eCountryCode), NameOf(EditRP.Krajina), False)
        ' The type lookup starts with no data source, which NastavDatasourceTyp fills once a
        ' country is known; display and value are both Nazov, so EditRP.Typ holds the type name.
        SetLookupToList(BLookUpEditTyp, Nothing, "Nazov", "Nazov", {New ColumnInfo("Názov", NameOf(ItemRP.Nazov))})

        BindXpoLookupView(BLookUpEditXnoPort, NameOf(Data.tPort.Name), GetView(Of Data.tPort)(), NameOf(EditRP.Port) & "!", {NameOf(Data.tPort.Name)})
        BindXpoLookupView(BLookUpEditXnoSklad, "CisloNazov", GetView(Of Data.tSklad), NameOf(EditRP.Sklad) & "!", {"Cislo", "Nazov", "$CisloNazov"})
        BLookUpEditXnoSklad.VypniEditTlacitka = True
        BLookUpEditXnoSklad.VypniGridTlacitko = True
       
        ' This lookup stores ID into EditRP.IdCennik through its change handler; its list is
        ' filled only in the FiskalPRO branch of NastavDatasourceTyp.
        SetLookupToList(BLookUpEditCennik, Nothing, "Nazov", "ID", {New ColumnInfo("Názov", NameOf(ItemRP.Nazov)),
                                                                    New ColumnInfo("Id", NameOf(ItemRP.ID))})

        ' Offers only document types whose Kod is 203, read in the edit unit of work so the chosen
        ' object belongs to the same session as EditRP.
        Dim DokladTypArray As New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDokladTyp), CO.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(Data.tDokladTyp.Kod)), 203))
        BindXpoLookup(BLookUpEditXnoTypDokladu, NameOf(Data.tDokladTyp.KodNazov), DokladTypArray, NameOf(EditRP.TypDokladu) & "!", {NameOf(Data.tDokladTyp.Kod), NameOf(Data.tDokladTyp.Nazov)})

        BindXpoCheckEdit(BCheckEditZmenaCeny, NameOf(EditRP.ZmenaCenyNaRP))

        BindXpoTextEdit(BTextEditHorneLogo1, NameOf(EditRP.HorneTextoveLogo1))
        BindXpoTextEdit(BTextEditHorneLogo2, NameOf(EditRP.HorneTextoveLogo2))
        BindXpoTextEdit(BTextEditHorneLogo3, NameOf(EditRP.HorneTextoveLogo3))
        BindXpoTextEdit(BTextEditHorneLogo4, NameOf(EditRP.HorneTextoveLogo4))
        BindXpoTextEdit(BTextEditHorneLogo5, NameOf(EditRP.HorneTextoveLogo5))
        BindXpoTextEdit(BTextEditHorneLogo6, NameOf(EditRP.HorneTextoveLogo6))
        BindXpoTextEdit(BTextEditHorneLogo7, NameOf(EditRP.HorneTextoveLogo7))
        BindXpoTextEdit(BTextEditHorneLogo8, NameOf(EditRP.HorneTextoveLogo8))
        BindXpoTextEdit(BTextEditHorneLogo9, NameOf(EditRP.HorneTextoveLogo9))
        BindXpoTextEdit(BTextEditHorneLogo10, NameOf(EditRP.HorneTextoveLogo10))
        BindXpoTextEdit(BTextEditHorneLogo11, NameOf(EditRP.HorneTextoveLogo11))

        BindXpoTextEdit(BTextEditDolneLogo1, NameOf(EditRP.DolneTextoveLogo1))
        BindXpoTextEdit(BTextEditDolneLogo2, NameOf(EditRP.DolneTextoveLogo2))
        BindXpoTextEdit(BTextEditDolneLogo3, NameOf(EditRP.DolneTextoveLogo3))
        BindXpoTextEdit(BTextEditDolneLogo4, NameOf(EditRP.DolneTextoveLogo4))
        BindXpoTextEdit(BTextEditDolneLogo5, NameOf(EditRP.DolneTextoveLogo5))
        BindXpoTextEdit(BTextEditDolneLogo6, NameOf(EditRP.DolneTextoveLogo6))
        BindXpoTextEdit(BTextEditDolneLogo7, NameOf(EditRP.DolneTextoveLogo7))
        BindXpoTextEdit(BTextEditDolneLogo8, NameOf(EditRP.DolneTextoveLogo8))
        BindXpoTextEdit(BTextEditDolneLogo9, NameOf(EditRP.DolneTextoveLogo9))

        BindXpoTextEdit(BTextEditHGL, NameOf(EditRP.HorneGrafickeLogo))
        BindXpoTextEdit(BTextEditDGL, NameOf(EditRP.DolneGrafickeLogo))

        ' Preview images are loaded once from the stored logo values; later edits of the two text
        ' boxes do not refresh them here.
        BPictureEditHorneLogo.Image = GetImageByFile(EditRP.HorneGrafickeLogo, True)
        BPictureEditDolneLogo.Image = GetImageByFile(EditRP.DolneGrafickeLogo, False)

        ' The department grid edits EditRP.Departmenty with EditDepartment, and the groups grid
        ' follows the selected department's DepartmentySkupiny.
        UPanelGridDepartmenty.InitAsChildEdit(EditRP, NameOf(EditRP.Departmenty),GetType( EditDepartment), AplikaciaWin, True)
        UPanelGridSkupiny.InitAsChildPanel(UPanelGridDepartmenty, NameOf(tDepartment.DepartmentySkupiny), Nothing, AplikaciaWin)


        UPanelGridRpKarta1.DC_Postfix = "RP_VK"
        UPanelGridRpKarta1.NechcemNacitavatPohlady = True
        ' The card grid is set up only when a warehouse is chosen; otherwise xpCollectionKarty
        ' stays unassigned and the grid is left uninitialized.
        If EditRP.Sklad IsNot Nothing Then
            ' Cards are filtered to PLU above zero in the chosen warehouse, e.g. a card with
            ' CisloPLU 0 or one from another warehouse is not listed.
            xpCollectionKarty = New Fw.Data.XPCollectionSun(Of Data.tKarta)(unitPreKarty, CO.CriteriaOperator.Parse(String.Format("{0} > ? And {1}.Oid = ?", NameOf(Data.tKarta.CisloPLU), NameOf(Data.tKarta.Sklad)), 0, EditRP.Sklad.Oid))
            UPanelGridRpKarta1.InitAsParent(xpCollectionKarty, GetType(EditKatalogKarta), AplikaciaWin)

        End If


        UPanelGridRpPolozky1.ZobrazitBarNadpis = False
        ' Device items are read in the edited object's own unit of work and filtered by this
        ' record's Oid.
        xPCollectionSun1 = New Fw.Data.XPCollectionSun(Of Data.Fenrevel.tRpPolozka)(CType(EditRP, Data.XpoEcoSun).Uow, CO.CriteriaOperator.Parse(String.Format("{0}.{1} = ?", NameOf(Data.Fenrevel.tRpPolozka.RP), "Oid"), EditRP.Oid))
        UPanelGridRpPolozky1.InitAsParent(xPCollectionSun1, Nothing, AplikaciaWin)


        ' Receipts get a separate unit of work over ADE, and their item grid is a read-only child
        ' that follows the selected receipt.
        uowParagony = New Data.UnitOfWorkEcoSun(ADE)
        UPanelGridParagon.ZobrazitBarNadpis = False
        xPCollectionSunDoklady = New Fw.Data.XPCollectionSun(Of Data.tParagon)(uowParagony, False)
        UPanelGridParagon.InitAsParent(xPCollectionSunDoklady, Nothing, AplikaciaWin)
        UPanelGridParagonPol.InitAsChildPanel(UPanelGridParagon, NameOf(Data.tParagon.Polozky), Nothing, AplikaciaWin)

        UPanelGridParagonPol.jePrezeraciMod = True

        NastavKniznicu(EditRP.Vyrobca)

        ' Saved price settings are pushed into the selector before its editors are bound to
        ' EditRP, and grid refresh is switched on only after binding is complete.
        VyberTypuCeny1.Inicializuj(lCenyNaKarte, UPanelGridRpKarta1, AplikaciaData, unitPreKarty, PopupContainerEdit1, "")
        VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = EditRP.PredajnaCena

        ' Hides price levels the global settings disable and a fixed set of levels.
        SetPovoleneCenoveHladiny(VyberTypuCeny1.BImageComboBoxEditCenovaHladina)

        VyberTypuCeny1.BDateEditDatumPodKDnesnemuDatumu.EditValue = EditRP.CenaZaDatum
        VyberTypuCeny1.BCheckEditSDph.EditValue = EditRP.CenaSDph
        VyberTypuCeny1.BCheckEditKDnesnemuDatumu.EditValue = EditRP.CenaZaAktualnyDatum
        VyberTypuCeny1.UzNastartoval = True
        VyberTypuCeny1.DajNazovStlpca()

        BindXpoDateEdit(VyberTypuCeny1.BDateEditDatumPodKDnesnemuDatumu, NameOf(EditRP.CenaZaDatum))
        BindXpoCheckEdit(VyberTypuCeny1.BCheckEditSDph, NameOf(EditRP.CenaSDph))
        BindXpoCheckEdit(VyberTypuCeny1.BCheckEditKDnesnemuDatumu, NameOf(EditRP.CenaZaAktualnyDatum))
        BindImageComboBoxEditEnum(VyberTypuCeny1.BImageComboBoxEditCenovaHladina, GetType(Data.eCenoveHladiny), NameOf(EditRP.PredajnaCena), False)

        VyberTypuCeny1.ZapniRefreshGridu()

        ' Reports the stored state so listeners start in step with the record.
        RaiseEvent OnInitializeChanged(EditRP.Initialized)
    End Sub

    ''' <summary>
    ''' Fills a checked combo with the points of sale from every shop the FiskalPRO library returns;
    ''' the cast fails for any other library, so only the FiskalPRO path calls it.
    ''' </summary>
    Public Sub BindCheckedComboBoxPointsOfSale(checkedComboBox As Fw.Win.bCheckedComboBoxEdit)
        Dim zariadenia = EditRP.Zariadenia

        Dim separator = ";"c
        Dim list = New Data.FiskalProPortalAPI.ShopListModel
        Dim result = DirectCast(rp, RpFiskalPro).GetRpShops(EditRP, list)
        ' Items are cleared before the fetch result is checked, so a missing list or shop list
        ' leaves the combo empty.
        checkedComboBox.Properties.Items.Clear()

        If list Is Nothing OrElse list.shops Is Nothing Then
            Return
        End If

        ' Flattens every shop's points of sale into one list; a shop whose PointsOfSale is Nothing
        ' adds nothing, e.g. shop A with Ids 1 and 2 plus shop B with none gives two items.
        Dim lItemsAll = list.shops.SelectMany(Function(s) If(s.PointsOfSale, New List(Of Data.FiskalProPortalAPI.PointOfSale)()).Select(Function(p) New jj(Of Integer, String)(p.Id, p.name))).ToList()

        checkedComboBox.Properties.DataSource = lItemsAll
        checkedComboBox.Properties.DisplayMember = "DisplayText"
        checkedComboBox.Properties.ValueMember = "Id"

        checkedComboBox.Properties.NullText = "Vyberte pokladne"
        checkedComboBox.Properties.SeparatorChar = separator
        ' The value is reset first so a selection from an earlier fill is not kept; a blank
        ' EditRP.Zariadenia becomes an empty selection, otherwise its ';'-separated Ids are
        ' checked.
        checkedComboBox.EditValue = Nothing
        If Not String.IsNullOrWhiteSpace(zariadenia) Then
            checkedComboBox.SetEditValue(zariadenia)
        Else
            checkedComboBox.SetEditValue("")
        End If
    End Sub
    ''' <summary>
    ''' Configures a lookup from column descriptors; columns are appended to the existing ones, so a
    ''' second call on the same lookup would repeat them.
    ''' </summary>
    Private Sub SetLookupToList(lookUpEdit As Fw.Win.bLookUpEdit, dataSource As Object, displayMember As String, valueMember As String, columns As ColumnInfo())
        lookUpEdit.Properties.DataSource = dataSource
        lookUpEdit.Properties.DisplayMember = displayMember
        lookUpEdit.Properties.ValueMember = valueMember
        For i = 0 To columns.Length - 1
            lookUpEdit.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() With
                                              {.Caption = columns(i).Caption,
                                               .FieldName = columns(i).FieldName})
        Next i
    End Sub
    ''' <summary>
    ''' Removes price levels from the given combo according to the global settings.
    ''' </summary>
    Private Sub SetPovoleneCenoveHladiny(lImageComboBoxEdit As Fw.Win.bImageComboBoxEdit)

        Dim nastavenie = CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        ' Levels 1 to 8 are matched to CharakterCeny1..CharakterCeny8 by number: if CharakterCeny3
        ' is 20, the item with enum value 3 is removed.
        For i As Integer = 1 To 8
            If CInt(nastavenie.GetMemberValue(String.Format("CharakterCeny{0}", i))) = 20 Then
                lImageComboBoxEdit.OdstranItem(CType(i, Data.eCenoveHladiny))
            End If
        Next

        ' These five levels are removed regardless of the settings.
        lImageComboBoxEdit.OdstranItem(Data.eCenoveHladiny.PZBezDph)
        lImageComboBoxEdit.OdstranItem(Data.eCenoveHladiny.PZSDph)
        lImageComboBoxEdit.OdstranItem(Data.eCenoveHladiny.PZPoznamka)
        lImageComboBoxEdit.OdstranItem(Data.eCenoveHladiny.PZProdejka)
        lImageComboBoxEdit.OdstranItem(Data.eCenoveHladiny.ownPrice)
    End Sub
    ''' <summary>
    ''' Runs only when a manufacturer is selected; the library is swapped at once, while list reload
    ''' and tab switch are queued with BeginInvoke so they run after this handler returns, by which
    ''' time NastavZalozky can read the new EditRP.Vyrobca.
    ''' </summary>
    Private Sub BImageComboBoxEditVyrobca_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditVyrobca.EditValueChanged

        If Fw.Data.DataSpolFun.MaHodnotu(BImageComboBoxEditVyrobca.EditValue) Then
            NastavKniznicu(CInt(BImageComboBoxEditVyrobca.EditValue))
            BeginInvoke(New InvokeDelegate(AddressOf NastavDatasourceTyp))
            BeginInvoke(New InvokeDelegate(AddressOf NastavZalozky))
        End If

    End Sub

    ''' <summary>
    ''' Switches visible tabs and fields per manufacturer; any other manufacturer value leaves the
    ''' layout as it was.
    ''' </summary>
    Private Sub NastavZalozky()
        Select Case EditRP.Vyrobca
            Case Data.eVyrobcaRP.Elcom
                LayoutControlGroupTabTXTLogos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlGroupGFXLogos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlGroupTrzby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlGroupTrzbyFP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemPort.ContentVisible = True
                layMeno.ContentVisible = False
                layHeslo.ContentVisible = False
                layCennik.ContentVisible = False
                LayoutControlItem7.ContentVisible = True
                BCheckEditZmenaCeny.Text = "Povoliť zmenu ceny na RP"
            Case Data.eVyrobcaRP.FiskalPRO
                LayoutControlGroupTabTXTLogos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlGroupGFXLogos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlGroupTrzby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlGroupTrzbyFP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemPort.ContentVisible = False
                layMeno.ContentVisible = True
                layHeslo.ContentVisible = True
                layCennik.ContentVisible = True
                LayoutControlItem7.ContentVisible = False
                ' FiskalPRO reuses the same check box, still bound to ZmenaCenyNaRP, under a
                ' different caption.
                BCheckEditZmenaCeny.Text = "Testovacie API"
        End Select
    End Sub
    ''' <summary>
    ''' Writes the type straight into EditRP; after load, the record counts as initialized only
    ''' while its type equals the type of the last successful device read.
    ''' </summary>
    Private Sub BLookUpEditTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTyp.EditValueChanged
        EditRP.Typ = BLookUpEditTyp.EditValue
        If Loaded Then
            RaiseEvent OnInitializeChanged(String.Equals(EditRP.Typ, rpInitializedType))
        End If
    End Sub

    Private Sub BLookUpEditCennik_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditCennik.EditValueChanged
        ' Takes the price list ID chosen in the lookup.
        EditRP.IdCennik = BLookUpEditCennik.EditValue
    End Sub


    Private Sub BImageComboBoxEditKrajina_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditKrajina.EditValueChanged
        ' Deferred like the manufacturer handler, so the reload runs after the current event
        ' finishes.
        BeginInvoke(New InvokeDelegate(AddressOf NastavDatasourceTyp))
    End Sub

    ''' <summary>
    ''' Reloads the type list for the selected country from the current library and, for FiskalPRO,
    ''' loads price lists and points of sale.
    ''' </summary>
    Private Sub NastavDatasourceTyp()

        If Fw.Data.DataSpolFun.MaHodnotu(BImageComboBoxEditKrajina.EditValue) Then
            BLookUpEditTyp.Properties.DataSource = rp.GetListRP(BImageComboBoxEditKrajina.EditValue.ToString())
            rpName = BImageComboBoxEditKrajina.EditValue.ToString()
            ' The FiskalPRO lists are loaded once per form; NacitaneCiselnikyFP blocks later
            ' reloads even if the country changes again.
            If EditRP.Vyrobca = Data.eVyrobcaRP.FiskalPRO And Not NacitaneCiselnikyFP Then
                Dim rpFiskalPro = DirectCast(rp, RpFiskalPro)
                Dim priceLists As List(Of ItemRP) = rpFiskalPro.GetPriceLists(EditRP)
                ' A non-empty price list is taken as proof of a working connection, so Initialized
                ' is set and announced; an empty list leaves the flag unchanged.
                If priceLists.Count > 0 Then
                    EditRP.Initialized = True
                    RaiseEvent OnInitializeChanged(EditRP.Initialized)

                End If
                BLookUpEditCennik.Properties.DataSource = priceLists
                BindCheckedComboBoxPointsOfSale(BCheckedComboBoxEditZariadenia)
                NacitaneCiselnikyFP = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads device info and DKP and sets EditRP.Initialized from the outcome; a type and a port
    ''' are both required before any call.
    ''' </summary>
    Private Sub BSimpleButtonRead_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRead.Click
        Cursor = Cursors.WaitCursor
        Try
            If String.IsNullOrEmpty(EditRP.Typ) OrElse EditRP.Port Is Nothing Then
                Info.Vystraha("Nesprávne nastavená pokladňa, skontrolujte prosím výber pokladne a portu")
                Exit Sub
            End If

            SetLabelInfo()


            ' DKP is reset first, so a failed read leaves the placeholder instead of an old value.
            EditRP.DKP = "-"
            Dim rpInfo As New RPInfo


            ' Name and software labels are filled even when the read fails, from whatever rpInfo
            ' holds.
            Dim result = rp.GetRPInfo(EditRP, rpInfo)
            Dim resultDkp = eCommunicationState.AllRight

            BLabelRpNazovData.Text = rpInfo.Nazov
            BLabelSwVerziaData.Text = rpInfo.SwVerzia
            If result = eCommunicationState.AllRight Then
                ' The type is remembered only on success, and DKP is fetched only then; otherwise
                ' resultDkp keeps its AllRight default.
                rpInitializedType = EditRP.Typ
                resultDkp = rp.GetDKP(EditRP)
            End If

            ' DkpNotExist still counts as initialized, e.g. a device that answers but has no DKP.
            EditRP.Initialized = result = eCommunicationState.AllRight OrElse result = eCommunicationState.DkpNotExist

            RaiseEvent OnInitializeChanged(EditRP.Initialized)

            ' Cases: both calls succeed gives the blue message; failed info shows the info state,
            ' because resultDkp is still AllRight; success with a failed DKP shows the DKP state.
            If result = eCommunicationState.AllRight AndAlso
                resultDkp = eCommunicationState.AllRight Then
                SetLabelInfo("Pokladňa bola úspešne inicializovaná", Color.Blue)
            Else
                If result <> eCommunicationState.AllRight AndAlso resultDkp = eCommunicationState.AllRight Then
                    SetLabelInfo(result)
                ElseIf result = eCommunicationState.AllRight AndAlso resultDkp <> eCommunicationState.AllRight Then
                    SetLabelInfo(resultDkp)
                Else
                    SetLabelInfo("Chyba načítania info a DKP ERP!", Color.Red)
                End If

            End If

        Catch ex As Exception
            Info.Vystraha("Zlyhalo inicializovanie RP: " & vbCrLf & ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Picks the device library for a manufacturer; any other value leaves the current `rp` in
    ''' place, and FiskalPRO receives the edited record.
    ''' </summary>
    Private Sub NastavKniznicu(lVyrobca As Data.eVyrobcaRP)
        If lVyrobca = Data.eVyrobcaRP.Elcom Then
            rp = New RpElcom()
        ElseIf lVyrobca = Data.eVyrobcaRP.FiskalPRO Then
            rp = New RpFiskalPro(EditRP)
        End If

    End Sub

    ''' <summary>
    ''' Downloads the top text logo, then the bottom one, into the text boxes, showing each status
    ''' in its own label; an exception stops the remaining steps.
    ''' </summary>
    Private Sub BSimpleButtonHeaderDownload_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTXTHeaderDownload.Click
        Cursor = Cursors.WaitCursor
        Try
            SetLabelInfo(BLabelInfoHorneLogo, String.Empty, Color.Black)
            SetLabelInfo(BLabelInfoDolneLogo, String.Empty, Color.Black)

            Dim lista As List(Of String) = Nothing

            ' The same list variable is reused, so the bottom read replaces the top list after it
            ' has been copied into the boxes.
            Dim stav = rp.GetRPUpTextLogo(EditRP, lista)
            NacitajHlavicku(True, lista)
            SetLabelInfo(BLabelInfoHorneLogo, stav)

            SetTexBoxesAccessibility(True)
            stav = rp.GetRPDownTextLogo(EditRP, lista)
            NacitajHlavicku(False, lista)
            SetLabelInfo(BLabelInfoDolneLogo, stav)
            SetTexBoxesAccessibility(False)
            SetTXTLogosTab()
        Catch ex As Exception
            Info.Vystraha("Zlyhalo čítanie hlavičky z RP: " & vbCrLf & ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Uploads the top text logo, then the bottom one, each taken from the text boxes; a bad top
    ''' status does not stop the bottom write, only an exception does.
    ''' </summary>
    Private Sub BSimpleButtonHeaderUpload_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTXTHeaderUpload.Click
        Cursor = Cursors.WaitCursor
        Try
            SetLabelInfo(BLabelInfoHorneLogo, String.Empty, Color.Black)
            SetLabelInfo(BLabelInfoDolneLogo, String.Empty, Color.Black)

            Dim logo As List(Of String) = GetLogoFromTextBoxes(True)

            Dim stav = rp.SetRPUpTextLogo(EditRP, logo)
            SetLabelInfo(BLabelInfoHorneLogo, stav)

            logo = GetLogoFromTextBoxes(False)
            stav = rp.SetRPDownTextLogo(EditRP, logo)
            SetLabelInfo(BLabelInfoDolneLogo, stav)

        Catch ex As Exception
            Info.Vystraha("Zlyhal zápis hlavičky do RP: " & vbCrLf & ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
End Namespace
