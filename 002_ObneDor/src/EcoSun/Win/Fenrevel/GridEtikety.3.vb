' Builds the list of labels (tEtiketa rows) to print for a source panel, shows it in a read-only
' grid and lets the user print it. Inicializacia has to run before Load: it creates
' UnitOfWorkStitok, loads or creates the current user's tParEtikety row (ltParEtikety) and binds
' the option controls to it. Load reads ltParEtikety, shows or hides options by source panel type,
' builds the list once and then sets UzNastartoval. After that, each option change goes through
' VygenerujGrid, which queues VypniVygenerujGrid with BeginInvoke. PripravStitkoveZoznamy rebuilds
' the collection through a short-lived PrehladavanieStitkoveZoznamy. HlavnyUnitOfWork commits the
' parameters on print and on close.
Option Compare Text

Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel

    Partial Public Class GridEtikety
        Inherits bXtraForm

#Region "Events"

        ''' <summary>
        ''' Option controls get their EditValue during Load. Their change handlers all end in
        ''' VygenerujGrid, which does nothing until UzNastartoval is True, so setting that flag last
        ''' stops those assignments from queuing rebuilds.
        ''' </summary>
        Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If Systemove.IsDesignMode Then Return

            JeGridPanel = True

            layTypVyberu.Text = "Rozsah"
            ' The panel is first given the collection made in Inicializacia.
            ' PripravStitkoveZoznamy later disposes that collection and rebinds the panel's
            ' DataSource to a new one.
            UPanelEtikety1.InitAsParent(XpcollectionStitky, Nothing, AplikaciaWin, False, False, Nothing)
            Nastav_UPanelEtikety1()

#Region "Doplnenie ceny z dokladu"

            ' Uloha #0088826

            'Je vhodne jednoznacne urcit co je popisek a co cena.

            If JeTlacZDoslychFaktur(uPanel) Then
                ' Runs only for receipt panels whose FaSkl is FA, and before the first build, so
                ' the invoice price column exists when NastavViditelnostCenyZFaktury looks for it.
                ZobrazCenuZFaktury()
            End If

#End Region

            ' The same check is repeated below with TypeOf alone. This version is False when
            ' uPanel is Nothing, and it is passed to Inicializuj.
            Dim jePanelPe As Boolean = uPanel IsNot Nothing AndAlso TypeOf uPanel Is uPanelGridPe

#Region "volba typu ceny"

            VyberTypuCeny1.Inicializuj(lCenyNaKarte, UPanelEtikety1, AplikaciaData, UnitOfWorkStitok, PopupContainerEdit1, "SkladKarta.", False, jePanelPe)
            ' The saved choices from ltParEtikety are written after Inicializuj, so the controls
            ' show the user's last settings.
            VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = ltParEtikety.KtoraCena
            VyberTypuCeny1.BDateEditDatumPodKDnesnemuDatumu.EditValue = ltParEtikety.CenaZaDatum
            VyberTypuCeny1.BCheckEditSDph.EditValue = ltParEtikety.CenaSDph
            VyberTypuCeny1.BCheckEditKDnesnemuDatumu.EditValue = ltParEtikety.CenaZaAktualnyDatum

#End Region

            ' The four document panel types are the only ones where the count can be prefilled
            ' from the document quantity.
            If TypeOf uPanel Is uPanelGridPe Or TypeOf uPanel Is uPanelGridVe Or TypeOf uPanel Is uPanelGridPI Or TypeOf uPanel Is uPanelGridVI Then
                CheckEditTlacitOkamzityStav.Text = "Počet predvyplniť množstvom z dokladu"
            End If
            ' Hidden first, then shown only for the same four document panel types.
            layPridatStavNaSklade.ContentVisible = False
            If TypeOf uPanel Is uPanelGridPe Or TypeOf uPanel Is uPanelGridVe Or TypeOf uPanel Is uPanelGridPI Or TypeOf uPanel Is uPanelGridVI Then
                layPridatStavNaSklade.ContentVisible = True
            End If
            ' Price-list panels start on all items valid in the price list and hide the count and
            ' prefill items.
            If TypeOf uPanel Is uPanelCennik Then
                BLookUpEditTypVyberu.EditValue = eTypVyberu.VsetkyPlatneVCenniku
                LayoutControlItem6.ContentVisible = False
                LayoutControlItemPocetPredvyplnit.ContentVisible = False
                BCheckEditVydajovaMJ.Text = "Tlačiť ceny bez DPH"
                layTypVyberu.Text = "Rozsah položiek cenníka"
            End If
            ' This panel type is locked to all valid cards. OdstranTypVyberu also removes the
            ' row-marking choices from the list.
            If TypeOf uPanel Is uPanelGridMJPV Then
                BLookUpEditTypVyberu.EditValue = eTypVyberu.VsetkyPlatneKarty
                BLookUpEditTypVyberu.Enabled = False
                BLayoutControlItemTlacEtiketyZVedlajsichMJ.Visibility = LayoutVisibility.Never
            End If

            ' uPanelGridPe shows the changed-price, unchanged-price and EAN options. uPanelGridVe
            ' shows only EAN and keeps the price options as the designer set them. Every other
            ' panel hides all three.
            If TypeOf uPanel Is uPanelGridPe Then
                BLayoutControlItemZmenenaCena.Visibility = LayoutVisibility.Always
                BLayoutControlItemNezmenenaCena.Visibility = LayoutVisibility.Always
                BLayoutControlItemTlacitEANzPrijatychBaleni.Visibility = LayoutVisibility.Always
                BLayoutControlItemTlacEtiketyZVedlajsichMJ.Visibility = LayoutVisibility.Never
            ElseIf TypeOf uPanel Is uPanelGridVe Then
                BLayoutControlItemTlacitEANzPrijatychBaleni.Visibility = LayoutVisibility.Always
                BLayoutControlItemTlacEtiketyZVedlajsichMJ.Visibility = LayoutVisibility.Never
            Else
                BLayoutControlItemZmenenaCena.Visibility = LayoutVisibility.Never
                BLayoutControlItemNezmenenaCena.Visibility = LayoutVisibility.Never
                BLayoutControlItemTlacitEANzPrijatychBaleni.Visibility = LayoutVisibility.Never
            End If

            '' Zobrazime prirazku iba na podklad tlace
            NastavViditelnostPrirazky()
            ' Sets coSomVybral, which btnVymazatPriznakyXV_Click reads later.
            NastavViditelnostVymazatPriznakyXV()

            BLayoutControlItemNezmenenaCena.TextVisible = False

            ' Non-VAT payers cannot switch the output unit option.
            If Not AplikaciaData.PlatcaDPH Then BLayoutControlItemVydajovaMJ.ContentVisible = False

            ' The first build runs whether or not UzNastartoval is set, because it is called
            ' directly and not through VygenerujGrid.
            PripravStitkoveZoznamy()

            VyberTypuCeny1.UzNastartoval = True

            ' Nastavim nazov stlpca s akou cenou to prehliadam

            VyberTypuCeny1.DajNazovStlpca()

            UzNastartoval = True

        End Sub

        ''' <summary>
        ''' Returns False for a Nothing panel or any other type, because TypeOf fails before
        ''' DirectCast is reached.
        ''' </summary>
        Private Shared Function JeTlacZDoslychFaktur(panel As uPanelGrid) As Boolean

            Return TypeOf panel Is uPanelGridPe AndAlso DirectCast(panel, uPanelGridPe).FaSkl = eFaSkl.FA

        End Function

        ''' <summary>
        ''' Adds a column bound to PolozkaFS.CenaDph if the grid lacks one, renames the Cena column
        ''' and places the new column next to it. Each call adds another display-text handler, and
        ''' Load makes the only call.
        ''' </summary>
        Private Sub ZobrazCenuZFaktury()

            Dim grid = UPanelEtikety1.GridView

            Dim atributPre As String = "PolozkaFS.CenaDph"

            Dim sloupecCenyZFaktury = grid.Columns(atributPre)

            If sloupecCenyZFaktury Is Nothing Then

                sloupecCenyZFaktury = grid.Columns.AddField(atributPre)

            End If

            Dim sloupecCena = grid.Columns("Cena")

            If sloupecCena IsNot Nothing Then
                sloupecCena.Caption = "Cena na etikete"
            End If

            sloupecCenyZFaktury.Caption = "Cena na faktúre s DPH"
            sloupecCenyZFaktury.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            sloupecCenyZFaktury.DisplayFormat.FormatString = SpolFun.NastavFormatCisla(2)
            ' For example, if Cena is visible at index 3, the invoice column goes to 4. If Cena is
            ' hidden or missing and 6 columns are visible, it goes to 6, the end.
            sloupecCenyZFaktury.VisibleIndex = If(sloupecCena IsNot Nothing AndAlso sloupecCena.Visible, sloupecCena.VisibleIndex + 1, grid.VisibleColumns.Count)

            ' The displayed text is evaluated from the row object along the same path. A Nothing
            ' row or a Nothing value leaves the display text Nothing, through the ?. operators.
            AddHandler grid.CustomColumnDisplayText, New DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventHandler(Sub(sender, e)

                                                                                                                                If e.Column.FieldName = atributPre Then
                                                                                                                                    e.DisplayText = DirectCast(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetRowHandle(e.ListSourceRowIndex)), tEtiketa)?.Evaluate(DevExpress.Data.Filtering.CriteriaOperator.Parse(atributPre))?.ToString()
                                                                                                                                End If

                                                                                                                            End Sub)

        End Sub

        ''' <summary>
        ''' In stock-state mode the filter is passed through CriteriaPatcherSkipProperties.Patch for
        ''' this path and the column is hidden. Otherwise the column is shown and the filter is left
        ''' as it is.
        ''' </summary>
        Private Shared Sub NastavViditelnostCenyZFaktury(grid As DevExpress.XtraGrid.Views.Grid.GridView, stavNaSklade As Boolean)

            Dim atributPre As String = "PolozkaFS.CenaDph"

            If stavNaSklade Then grid.ActiveFilterCriteria = CriteriaPatcherSkipProperties.Patch(grid.ActiveFilterCriteria, atributPre)

            Dim stlpecCenyZFaktury = grid.Columns(atributPre)

            If stlpecCenyZFaktury IsNot Nothing Then

                stlpecCenyZFaktury.Visible = Not stavNaSklade

            End If

        End Sub

        ''' <summary>
        ''' Vrati informaciu ci je vybrana cena z dokladu.
        ''' </summary>
        ''' <returns></returns>
        Private Function JeCenaZDokladu() As Boolean

            ' Both null-conditional steps return Nothing if the control or the combo is missing.
            ' In that case the saved KtoraCena is used.
            Dim vybranaCena As Object = VyberTypuCeny1?.BImageComboBoxEditCenovaHladina?.EditValue

            ' DBNull.Value.ToString gives an empty string, so a DBNull editor value also falls
            ' back to the saved KtoraCena.
            If String.IsNullOrEmpty(vybranaCena?.ToString) Then vybranaCena = ltParEtikety.KtoraCena

            ' Only a value that converts to 50 counts. CInt throws on a value that is not numeric.
            If Not IsDBNull(vybranaCena) AndAlso vybranaCena IsNot Nothing AndAlso CInt(vybranaCena) = 50 Then
                Return True
            Else
                Return False
            End If

        End Function

        Private Sub NastavViditelnostPrirazky()

            Dim LayoutControlItemVisibility = LayoutVisibility.Never
            ' The markup field is shown only when JeCenaZDokladu is True and the source is
            ' uPanelGridPe. Otherwise it is hidden.
            If JeCenaZDokladu() AndAlso TypeOf uPanel Is uPanelGridPe Then LayoutControlItemVisibility = LayoutVisibility.Always
            LCPrirazka1.Visibility = LayoutControlItemVisibility

        End Sub

        ''' <summary>
        ''' Makes the label grid view-only: editing, new, double-click and Enter actions are
        ''' switched off and its toolbar items are hidden.
        ''' </summary>
        Private Sub Nastav_UPanelEtikety1()

            UPanelEtikety1.InitCenaColumns()

            UPanelEtikety1.OpravaDisabled = True
            UPanelEtikety1.NovyDisabled = True

            ' The local variable also holds Never, so every toolbar item below ends up hidden.
            Dim BarItemVisible = BarItemVisibility.Never

            UPanelEtikety1.BarButtonItemNovy.Visibility = BarItemVisible
            UPanelEtikety1.BarButtonItemOprava.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarButtonItemIkonaKopia.Visibility = BarItemVisible
            UPanelEtikety1.BarButtonItemRefresh.Visibility = BarItemVisible
            UPanelEtikety1.BarButtonItemTlacFA.Visibility = BarItemVisible
            UPanelEtikety1.BarButtonItemNastavenia.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarItemMenu.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarSubItemTlac.Visibility = BarItemVisible
            UPanelEtikety1.BarSubItemDalsie.Visibility = BarItemVisible
            UPanelEtikety1.BarButtonItemPohladyUlozitAktualny.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarSubItemFunkcieBase.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarSubItemZaznam.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarEditItemPohlad.Visibility = BarItemVisibility.Never
            UPanelEtikety1.BarButtonItemPrezeranie.Visibility = BarItemVisibility.Never

            UPanelEtikety1.BarItemMenu.Enabled = False
            UPanelEtikety1.PozeranieDisabled = True
            UPanelEtikety1.NechcemNovyDvojklik = True
            UPanelEtikety1.NieBaseGridDvojklik = True
            UPanelEtikety1.NechcemEditEnter = True


        End Sub

        Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
            Close()

        End Sub

#End Region

#Region "Metody"

        ''' <summary>
        ''' Prepares two separate work units. Label rows live in UnitOfWorkStitok and are rebuilt
        ''' freely. Parameters live in HlavnyUnitOfWork and are committed.
        ''' </summary>
        Private Sub Inicializacia()

            UnitOfWorkStitok = New UnitOfWorkEcoSun(AplikaciaData)

            ' CenyNaKarte passed in through GridFormParam is reused. Any other or missing
            ' parameter gets a new CenyNaKarte(False).
            If GridFormParam.ParametrePreVyber IsNot Nothing AndAlso TypeOf GridFormParam.ParametrePreVyber Is CenyNaKarte Then
                UnitOfWorkStitok.PomocnyObjekt = GridFormParam.ParametrePreVyber
            Else
                UnitOfWorkStitok.PomocnyObjekt = New CenyNaKarte(False)
            End If

            lCenyNaKarte = UnitOfWorkStitok.PomocnyObjekt

            XpcollectionStitky = New XPCollectionSun(UnitOfWorkStitok, GetType(tEtiketa), False)
            HlavnyUnitOfWork = New UnitOfWorkEcoSun(AplikaciaWin.AplikaciaData)

            ' Parameters are kept per user. If the criteria match several rows, the first one is
            ' used.
            pomMainCollection = New XPCollectionSun(HlavnyUnitOfWork, GetType(tParEtikety), CriteriaOperator.Parse("Uzivatel= ?", AplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid))

            ' On first run the row is created with defaults and committed at once, so the next
            ' opening finds it.
            If pomMainCollection.Count = 0 Then
                ltParEtikety = New tParEtikety(HlavnyUnitOfWork)
                ltParEtikety.Uzivatel = AplikaciaWin.AplikaciaData.AktualnyUzivatelFromUnit(HlavnyUnitOfWork)
                ltParEtikety.DoplnPrednastaveneHodnoty()
                pomMainCollection.Add(ltParEtikety)
                HlavnyUnitOfWork.CommitChanges()

            Else
                ' nie je prvé spustenie
                ltParEtikety = DirectCast(pomMainCollection.Object(0), tParEtikety)

            End If

            ' Stores the price level from CenyNaKarte in OldCenovaHladina on ltParEtikety.
            ltParEtikety.OldCenovaHladina = lCenyNaKarte.CenovaHladina

            SpolFun.BindXpoTextEdit(BTextEditKusyNavyse, "PocetKusyNavyse", pomMainCollection, ltParEtikety, False)
            SpolFun.BindXpoTextEdit(BCalcEditPrirazka, "Prirazka", pomMainCollection, ltParEtikety, False)
            SpolFun.BindXpoTextEdit(BTextEditPrazdneKusy, "PocetPrazdnych", pomMainCollection, ltParEtikety, False)

            ' OnPropertyChanged writes the value to the bound object as soon as the check changes.
            ' The rebuild that the CheckedChanged handler queues then reads the new value.
            CheckEditTlacitOkamzityStav.DataBindings.Add(New Binding("EditValue", pomMainCollection, "DajOkamzityStav", True, DataSourceUpdateMode.OnPropertyChanged))

            BCheckEditZmenenaCena.DataBindings.Add(New Binding("EditValue", pomMainCollection, "TlacZmeneneCeny", True, DataSourceUpdateMode.OnPropertyChanged))
            BCheckEditNezmenenaCena.DataBindings.Add(New Binding("EditValue", pomMainCollection, "TlacNezmeneneCeny", True, DataSourceUpdateMode.OnPropertyChanged))

            SpolFun.BindXpoTextEdit(VyberTypuCeny1.BDateEditDatumPodKDnesnemuDatumu, "CenaZaDatum", pomMainCollection, ltParEtikety, False)
            VyberTypuCeny1.BCheckEditSDph.DataBindings.Add(New Binding("EditValue", pomMainCollection, "CenaSDph", True, DataSourceUpdateMode.OnPropertyChanged))
            VyberTypuCeny1.BCheckEditKDnesnemuDatumu.DataBindings.Add(New Binding("EditValue", pomMainCollection, "CenaZaAktualnyDatum", True, DataSourceUpdateMode.OnPropertyChanged))

            SpolFun.BindImageComboBoxEditEnum(VyberTypuCeny1.BImageComboBoxEditCenovaHladina, GetType(eCenoveHladiny), "KtoraCena", ltParEtikety, False)
            SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), "TypVyberu", ltParEtikety, False)
            SpolFun.BindXpoCheckEdit(BCheckEditTlacitEANzPrijatychBaleni, "TlacitEANzBalikov", ltParEtikety)
            SpolFun.BindXpoCheckEdit(BCheckEditDokladStavNaSklade, "DokladStavNaSklade", ltParEtikety)

            ' Set each time the form initialises, so VypniVygenerujGrid rebuilds on every change
            ' unless something else clears it.
            ltParEtikety.OkamzityVyber = True

        End Sub

        ''' <summary>
        ''' Called only from PripravStitkoveZoznamy, after uPrehladavacCennik is created. Both steps
        ''' read that searcher's panel.
        ''' </summary>
        Private Sub ZmenVzhlad()

            OdstranTypVyberu() ' Vyberovy grid moze zakazat nejaku voľbu a v tom momente ju treba odstranit
            PouziVydajovuMJ()

        End Sub

        ''' <summary>
        ''' JeNaPodklade is always removed. Further choices are removed according to the searcher's
        ''' panel type. Nothing more changes when no searcher exists.
        ''' </summary>
        Private Sub OdstranTypVyberu()

            BLookUpEditTypVyberu.OdstranItem(eTypVyberu.JeNaPodklade)
            ' Prehladavac moze zakazat iny spôsob vyberu riadkov
            If uPrehladavacCennik IsNot Nothing Then
                If TypeOf uPrehladavacCennik.uPanel Is uPanelGridMJPV Then
                    BLookUpEditTypVyberu.OdstranItem(eTypVyberu.ZnackovaneRiadky)
                    BLookUpEditTypVyberu.OdstranItem(eTypVyberu.JeVycerpanyNaVE)
                    ' If the current value is 1 or 2, it is reset to a choice that is still
                    ' listed. Or evaluates both CInt calls.
                    If CInt(BLookUpEditTypVyberu.EditValue) = 1 Or CInt(BLookUpEditTypVyberu.EditValue) = 2 Then
                        BLookUpEditTypVyberu.EditValue = eTypVyberu.VsetkyPlatneVCenniku
                    End If
                ElseIf TypeOf uPrehladavacCennik.uPanel Is uPanelCennik Then
                    BLookUpEditTypVyberu.OdstranItem(eTypVyberu.VsetkyPlatneKarty)
                End If
            End If

        End Sub

        Private Sub PouziVydajovuMJ()

            ' With no searcher, JeVydajovaMJ is False and the item's content is made visible.
            Dim JeVydajovaMJ As Boolean = uPrehladavacCennik IsNot Nothing AndAlso TypeOf uPrehladavacCennik.uPanel Is uPanelGridMJPV
            BLayoutControlItemVydajovaMJ.ContentVisible = Not JeVydajovaMJ

        End Sub

        ' Dosiahnuť toho, aby po stlačení okamzite vygenerovalo dany grid

        Private Sub PripravStitkoveZoznamy()

            ' The wait message stays up until the build finishes.
            Info.Cakaj(True, "Pripravujem zoznam pre štítky")

            ' The searcher exists only during this method and is reset at the end.
            uPrehladavacCennik = Nothing

            If XpcollectionStitky IsNot Nothing Then
                XpcollectionStitky.Dispose() ' V Dispose sa uvolni aj Filter
                XpcollectionStitky = Nothing
            End If

            ' The grid is detached before DropIdentityMap, so it holds no rows from the old
            ' collection when cached objects are discarded and reloaded.
            UPanelEtikety1.DataSource = Nothing
            UPanelEtikety1.GridControl.DataSource = Nothing
            UnitOfWorkStitok.DropIdentityMap()

            XpcollectionStitky = New XPCollectionSun(UnitOfWorkStitok, GetType(tEtiketa), False)
            ' The searcher receives the current check states, so toggling them and rebuilding
            ' changes its output.
            uPrehladavacCennik = New PrehladavanieStitkoveZoznamy(uPanel, UnitOfWorkStitok, XpcollectionStitky, ltParEtikety, BCheckEditVydajovaMJ.Checked, BCheckEditTlacEtiketyZVedlajsichMJ.Checked)

            ZmenVzhlad()

            ' Karta is set after construction and before PrehladajRiadky.
            uPrehladavacCennik.KartaMJPV = Karta

            ' Passes the current selection type as an integer to PrehladajRiadky.
            uPrehladavacCennik.PrehladajRiadky(AplikaciaData, uPanel, CInt(BLookUpEditTypVyberu.EditValue), False)

            UPanelEtikety1.DataSource = XpcollectionStitky
            UPanelEtikety1.GridControl.DataSource = XpcollectionStitky

            ' The invoice column's visibility follows DokladStavNaSklade after every rebuild, not
            ' only at load.
            If JeTlacZDoslychFaktur(uPanel) Then

                NastavViditelnostCenyZFaktury(UPanelEtikety1.GridView, ltParEtikety.DokladStavNaSklade)

            End If

            Info.Cakaj(False, "Pracujem")

            ' Because the searcher is cleared here, ZmenVzhlad has an effect only when called
            ' during a build.
            uPrehladavacCennik = Nothing

        End Sub

#End Region

        ''' <summary>
        ''' Saves the parameters edited through the bound controls, so the next opening shows the
        ''' same choices.
        ''' </summary>
        Private Sub GridEtikety_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            HlavnyUnitOfWork.CommitChanges()
        End Sub

        Private Sub UPanelEtikety1_StalcilRefres(sender As Object, e As EventArgs) Handles UPanelEtikety1.StalcilRefres
            PripravStitkoveZoznamy()
        End Sub

        ''' <summary>
        ''' Commits the parameters before printing, so they are stored even if the form is not
        ''' closed normally.
        ''' </summary>
        Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

            Me.HlavnyUnitOfWork.CommitChanges()
            UPanelEtikety1.Tlac(0)

        End Sub

#Region "UnitTest"

        ''' <summary>
        ''' Runs through BeginInvoke. When OkamzityVyber is set it rebuilds the list. Otherwise it
        ''' leaves the grid empty and disposes the collection.
        ''' </summary>
        Private Sub VypniVygenerujGrid()

            If UzNastartoval Then

                If ltParEtikety.OkamzityVyber Then
                    PripravStitkoveZoznamy()
                Else
                    UPanelEtikety1.DataSource = Nothing
                    UPanelEtikety1.GridControl.DataSource = Nothing
                    If XpcollectionStitky IsNot Nothing Then
                        XpcollectionStitky.Dispose() ' V Dispose sa uvolni aj Filter
                        XpcollectionStitky = Nothing
                    End If
                End If

            End If

        End Sub

        ''' <summary>
        ''' Deferred with BeginInvoke so the rebuild runs after the current event and its data
        ''' bindings finish. Several changes in one event each queue their own rebuild.
        ''' </summary>
        Private Sub VygenerujGrid()
            If UzNastartoval Then
                BeginInvoke(New VypniGridInvokeDelegate(AddressOf VypniVygenerujGrid))
            End If
        End Sub

        ''' <summary>
        ''' The clear-flags button is updated at once, and only the rebuild is deferred.
        ''' </summary>
        Private Sub BLookUpEditTypVyberu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypVyberu.SelectedIndexChanged


            NastavViditelnostVymazatPriznakyXV()
            VygenerujGrid()

        End Sub

        Private Sub PopupContainerEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles PopupContainerEdit1.EditValueChanged
            VygenerujGrid()
        End Sub

        ''' <summary>
        ''' Keeps current stock and document stock mutually exclusive. If the user checks this box
        ''' while DokladStavNaSklade is checked, that box is cleared. Its handler sees
        ''' BeziZmenaChecked and does not clear this one back, so two rebuilds are queued.
        ''' </summary>
        Private Sub CheckEditTlacitOkamzityStav_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTlacitOkamzityStav.CheckedChanged
            ''Set Property Ingoruje ak sa vo vlastnosti meni check, a to sposobovalo problem pri zobrazeni dat
            If Loaded And Not BeziZmenaChecked Then
                If CheckEditTlacitOkamzityStav.Checked Then
                    BeziZmenaChecked = True
                    BCheckEditDokladStavNaSklade.Checked = False
                    BeziZmenaChecked = False
                End If
            End If
            VygenerujGrid()
        End Sub

        ''' <summary>
        ''' Validated rather than a change event, so typing does not trigger a rebuild on every
        ''' keystroke.
        ''' </summary>
        Private Sub BTextEditKusyNavyse_Validated(sender As Object, e As EventArgs) Handles BTextEditKusyNavyse.Validated
            VygenerujGrid()
        End Sub

        Private Sub BCheckEditVydajovaMJ_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVydajovaMJ.CheckedChanged
            VygenerujGrid()
        End Sub

        Private Sub BCheckEditZmenenaCena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZmenenaCena.CheckedChanged
            VygenerujGrid()
        End Sub

        Private Sub BCheckEditTlacitEANzPrijatychBaleni_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacitEANzPrijatychBaleni.CheckedChanged
            VygenerujGrid()
        End Sub

        ''' <summary>
        ''' This is the mirror of CheckEditTlacitOkamzityStav_CheckedChanged, with the same
        ''' BeziZmenaChecked guard against the two handlers clearing each other.
        ''' </summary>
        Private Sub BCheckEditPridatStavNaSklade_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDokladStavNaSklade.CheckedChanged
            ''Set Property Ignoruje ak sa vo vlastnosti meni check, a to sposobuje problem pri zobrazeni dat
            If Loaded And Not BeziZmenaChecked Then
                If BCheckEditDokladStavNaSklade.Checked Then
                    BeziZmenaChecked = True
                    CheckEditTlacitOkamzityStav.Checked = False
                    BeziZmenaChecked = False
                End If
            End If
            VygenerujGrid()
        End Sub

        Private Sub BCheckEditNezmenenaCena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNezmenenaCena.CheckedChanged
            VygenerujGrid()
        End Sub

        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

        Private Sub OnTlacEtiketyZVedlajsichMJChanged(sender As Object, e As EventArgs) Handles BCheckEditTlacEtiketyZVedlajsichMJ.CheckedChanged
            VygenerujGrid()
        End Sub

        ''' <summary>
        ''' Like the count field, the markup rebuilds only after validation.
        ''' </summary>
        Private Sub BCalcEditPrirazka_Validated(sender As Object, e As EventArgs) Handles BCalcEditPrirazka.Validated
            VygenerujGrid()
        End Sub

        ''' <summary>
        ''' When the price is not taken from the document, Prirazka is set to Nothing, so an old
        ''' markup is not kept. Otherwise it takes the current value from the calculator field.
        ''' </summary>
        Private Sub VyberTypuCeny1_BImageComboBoxEdit1_EditValueChanged() Handles VyberTypuCeny1.BImageComboBoxEdit1_EditValueChanged

            NastavViditelnostPrirazky()
            If Not JeCenaZDokladu() Then
                ltParEtikety.Prirazka = Nothing
            Else
                ltParEtikety.Prirazka = BCalcEditPrirazka.Value
            End If

        End Sub

        ''' <summary>
        ''' Runs after Load, so it corrects the value Load copied from ltParEtikety. It updates both
        ''' the control and the saved parameter.
        ''' </summary>
        Private Sub GridEtikety_Shown(sender As Object, e As EventArgs) Handles Me.Shown

            '03.06.2014: Devexpres dal do defaultnej ceny Velkoobchod (to isty text),
            '            takze sa zvolila cena 50

            If TypeOf Me.uPanel Is uPanelGridVe AndAlso VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = eCenoveHladiny.Velkoobchod Then
                VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = eCenoveHladiny.S_DPH
                ltParEtikety.KtoraCena = eCenoveHladiny.S_DPH

            End If

        End Sub

        ''' <summary>
        ''' Uses coSomVybral from NastavViditelnostVymazatPriznakyXV. An empty value sends nothing
        ''' to HromadneZnackujRiadky.
        ''' </summary>
        Private Sub btnVymazatPriznakyXV_Click(sender As Object, e As EventArgs) Handles btnVymazatPriznakyXV.Click
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
            If coSomVybral = "X" Then
                Me.uPanel.HromadneZnackujRiadky("HODSZ")
            ElseIf coSomVybral = "V" Then
                Me.uPanel.HromadneZnackujRiadky("HODVZ")
            End If
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Sub

        ''' <summary>
        ''' Other selection types, such as JeNaPodklade, leave coSomVybral and the button's
        ''' visibility unchanged.
        ''' </summary>
        Private Sub NastavViditelnostVymazatPriznakyXV()

            If BLookUpEditTypVyberu.EditValue = eTypVyberu.VsetkyPlatneKarty OrElse BLookUpEditTypVyberu.EditValue = eTypVyberu.VsetkyPlatneVCenniku Then
                coSomVybral = String.Empty
                BLayoutControlItem1.Visibility = LayoutVisibility.Never
            ElseIf BLookUpEditTypVyberu.EditValue = eTypVyberu.ZnackovaneRiadky Then
                coSomVybral = "X"
                BLayoutControlItem1.Visibility = LayoutVisibility.Always
            ElseIf BLookUpEditTypVyberu.EditValue = eTypVyberu.JeVycerpanyNaVE Then
                coSomVybral = "V"
                BLayoutControlItem1.Visibility = LayoutVisibility.Always
            End If

        End Sub

#End Region

#Region "Nested type: PrehladavanieStitkoveZoznamy"

        Partial Public Class PrehladavanieStitkoveZoznamy
            Inherits PrehladavaniePanelGridu

            ''' <summary>
            ''' Read-only, so the source panel is fixed when the searcher is created.
            ''' OdstranTypVyberu and PouziVydajovuMJ read it to choose the panel type.
            ''' </summary>
            Public ReadOnly uPanel As uPanelGrid

            Private UnitOfWorkStitok As UnitOfWorkEcoSun
            Private XpcollectionStitky As XPCollectionSun
            Private ParEtiketa As tParEtikety
            Private PouzitVydajovuMJ As Boolean
            Private PouzitEtiketyZVedlajsichMJ As Boolean
            ''' <summary>
            ''' Public and not ReadOnly, because PripravStitkoveZoznamy assigns it after
            ''' construction and before PrehladajRiadky.
            ''' </summary>
            Public KartaMJPV As tKarta
        End Class

#End Region

    End Class

End Namespace
