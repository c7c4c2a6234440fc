' Shows the items of one price list (tCennik) in a grid and lets the user add items from the
' catalog or from stock cards, edit their prices with and without VAT, open the stock card or the
' sales-price dialog, and import items from documents. PoInit captures the parent price list.
' InitCenaColumns prepares the two price columns. ZmenHlavickuStlpca and
' GridView_CustomRowCellEdit then emphasise and unlock only the price column that matches the
' price list's character. VyberZKatalogu gathers the selected catalog items and creates one
' tCennikPolozka for each new one, using the ZoznamKatalogOid cache (owned by ParentPreZoznam and
' kept in step by DeleteRow) to skip duplicates. In read-only mode, changes are committed straight
' to Uow. Option Compare Text makes string comparisons here, such as the column FieldName checks,
' case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Ecosun
Imports ObneDor.EcoSun.Win.Shared.Triedy
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports System.Windows.Forms


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridCennikPolozky
    Inherits uPanelGrid

    ''' <summary>
    ''' Oids of the catalog items already in the price list held by ParentPreZoznam.
    ''' NaplnZoznamKatalogOid fills it lazily, PolozkaEsteNebolaPridana adds to it, and DeleteRow
    ''' removes from it.
    ''' </summary>
    Private ZoznamKatalogOid As New List(Of Guid)
    ''' <summary>
    ''' Price list that ZoznamKatalogOid was built for. When ParentObject becomes a different
    ''' object, the cache is cleared and rebuilt.
    ''' </summary>
    Private ParentPreZoznam As tCennik

    ''' <summary>
    '''     Nastavenia pre repositoryCalcEditCenaDPH
    ''' </summary>
    ''' <remarks></remarks>
    Private lcolumnBezDph As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    '''     Nastavenia pre repositoryCalcEditCenaDPH
    ''' </summary>
    ''' <remarks></remarks>
    Private lcolumnSDph As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    '''     Edit pre Cenu s DPH
    ''' </summary>
    Public WithEvents repositoryCalcEditCenaDPH As New bRepositoryItemCalcEdit

    ''' <summary>
    '''     Edit pre Cenu BezDPH
    ''' </summary>
    Public WithEvents repositoryCalcEditCenaBezDPH As New bRepositoryItemCalcEdit


    ''' <summary>
    ''' Passed to the stock-card chooser as its calling window when items are picked from stock
    ''' cards.
    ''' </summary>
    Public WithEvents parentFrm As EditCennik

    ''' <summary>
    ''' Hides and disables the New, Edit and Copy actions, because items enter this grid only
    ''' through selection or import. It also puts BarKatalog on the main bar. The last two flags are
    ''' set in design mode too.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            NovyDisabled = True
            OpravaDisabled = True

            PridajPolozkyNaHlavnyBar(BarKatalog, 1)
        End If

        NieBaseGridDvojklik = True
        NechcemEditEnter = True
    End Sub

    ''' <summary>
    ''' ChildpanelOznacovanieVX is set before the base PoInit runs so that the base initialisation
    ''' sees it. parentCennik is taken from ParentObject afterwards; ZmenHlavickuStlpca,
    ''' GridView_CustomRowCellEdit and VyberZKatalogu all rely on it.
    ''' </summary>
    Public Overrides Sub PoInit()
        ChildpanelOznacovanieVX = True
        MyBase.PoInit()
        If Not Systemove.IsDesignMode Then
            parentCennik = ParentObject
        End If
    End Sub

    ''' <summary>
    '''     Nastavenie zobrazovaných stĺpcov
    ''' </summary>
    ''' <remarks>
    '''     lcolumnCenaBezDPH(zobrazenie cien bez DPH)
    '''     lcolumnCenaSDPH(zobrazenie cien s DPH)
    ''' </remarks>
    Public Sub InitCenaColumns()
        If Not Systemove.IsDesignMode Then
            ' The whole view is made editable so that the per-column AllowEdit switched in
            ' GridView_CustomRowCellEdit decides which cells can be edited.
            GridView.OptionsBehavior.Editable = True


            ''''''''''''' cena s DPH

            lcolumnSDph = GridView.Columns("CenaDph")

            ' Both price columns share one numeric mask, derived from the rounding setting for
            ' sales prices, for display and for editing.
            Dim fmSDPHMaska As String = SpolFun.NastavFormatCisla(DataSpolFun.NastavFormatCenyDajMasku(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien, ""))
            If lcolumnSDph IsNot Nothing Then
                lcolumnSDph.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                lcolumnSDph.DisplayFormat.FormatString = fmSDPHMaska


                ' The editor name is built from the field name with dots replaced by underscores,
                ' so "CenaDph" gives "RICE_CenaDph".
                repositoryCalcEditCenaDPH.Name = "RICE_" & lcolumnSDph.FieldName.Replace(".", "_")
                repositoryCalcEditCenaDPH.Appearance.BackColor = Skin.GetFarbaFocusedControl()
                repositoryCalcEditCenaDPH.EditMask = fmSDPHMaska

                ' The ellipsis button opens the sales-price dialog through
                ' repositoryCalcEditCenaDPH_ButtonClick. Each call of this method adds one more
                ' button to the same editor instance.
                repositoryCalcEditCenaDPH.Buttons.Add(New EditorButton With {.Kind = ButtonPredefines.Ellipsis})
                GridControl.RepositoryItems.Add(repositoryCalcEditCenaDPH)


                lcolumnSDph.ColumnEdit = repositoryCalcEditCenaDPH
                ' Editing starts disabled here. GridView_CustomRowCellEdit enables it later,
                ' depending on whether the price list is retail or wholesale.
                lcolumnSDph.OptionsColumn.AllowEdit = False
                lcolumnSDph.OptionsColumn.AllowMove = False
                lcolumnSDph.OptionsColumn.AllowShowHide = False
                ' Bold is applied to both columns here. ZmenHlavickuStlpca then switches UseFont
                ' so that the bold shows only on the column that matters.
                lcolumnSDph.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                lcolumnSDph.AppearanceCell.FontStyleDelta = FontStyle.Bold
            End If


            ''''''''''''''''' cena bez DPH

            lcolumnBezDph = GridView.Columns("CenaBezDph")
            If lcolumnBezDph IsNot Nothing Then
                lcolumnBezDph.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                lcolumnBezDph.DisplayFormat.FormatString = fmSDPHMaska

                repositoryCalcEditCenaBezDPH.Name = "RICE_" & lcolumnBezDph.FieldName.Replace(".", "_")
                repositoryCalcEditCenaBezDPH.Appearance.BackColor = Skin.GetFarbaFocusedControl()
                repositoryCalcEditCenaBezDPH.EditMask = fmSDPHMaska

                repositoryCalcEditCenaBezDPH.Buttons.Add(New EditorButton With {.Kind = ButtonPredefines.Ellipsis})
                GridControl.RepositoryItems.Add(repositoryCalcEditCenaBezDPH)

                lcolumnBezDph.ColumnEdit = repositoryCalcEditCenaBezDPH
                lcolumnBezDph.OptionsColumn.AllowEdit = False
                lcolumnBezDph.OptionsColumn.AllowMove = False
                lcolumnBezDph.OptionsColumn.AllowShowHide = False
                lcolumnBezDph.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                lcolumnBezDph.AppearanceCell.FontStyleDelta = FontStyle.Bold
            End If

            ' Both columns are known at this point, so the emphasis can be applied for the current
            ' price list.
            ZmenHlavickuStlpca()

        End If
    End Sub

    ''' <summary>
    ''' Does nothing until InitCenaColumns has found both columns and PoInit has set parentCennik. A
    ''' retail price list emphasises the with-VAT column; any other character emphasises the
    ''' without-VAT column. The bold delta itself was set in InitCenaColumns, and toggling UseFont
    ''' turns it on or off.
    ''' </summary>
    Public Sub ZmenHlavickuStlpca()
        If Not lcolumnSDph Is Nothing AndAlso Not lcolumnBezDph Is Nothing AndAlso Not parentCennik Is Nothing Then
            If parentCennik.Charakter = tCennik.eCharakterCennika.Maloobchodný Then
                'nastavenie nazvov stlpca podla pouziteho DPH  s DPH
                lcolumnSDph.AppearanceHeader.Options.UseFont = True
                lcolumnSDph.AppearanceCell.Options.UseFont = True
                'nastavenie nazvov stlpca podla pouziteho DPH bez DPH
                lcolumnBezDph.AppearanceHeader.Options.UseFont = False
                lcolumnBezDph.AppearanceCell.Options.UseFont = False
            Else
                'nastavenie nazvov stlpca podla pouziteho DPH  s DPH
                lcolumnSDph.AppearanceHeader.Options.UseFont = False
                lcolumnSDph.AppearanceCell.Options.UseFont = False
                'nastavenie nazvov stlpca podla pouziteho DPH bez DPH
                lcolumnBezDph.AppearanceHeader.Options.UseFont = True
                lcolumnBezDph.AppearanceCell.Options.UseFont = True
            End If
            ' Repaints the grid so the changed fonts take effect at once.
            GridControl.Refresh()
        End If
    End Sub

    Private Sub BarButtonItemVyberPolozky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyberPolozky.ItemClick
        ' Adding items requires the exact "Pridavat" access level on the price-list items agenda.
        ' Any other level stops the action with a message.
        If oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisPolozkyCennikov") <> eOpravnenieAgendaUzivatelPZ.Pridavat Then
            Info.Zakaz("Nemáte oprávnenie pridať záznam!")
            Exit Sub
        End If
        VyberZKatalogu()
    End Sub

    ''' <summary>
    ''' Price list whose items this panel shows. It is set in PoInit and re-read from the parent
    ''' grid by VyberZKatalogu in read-only mode.
    ''' </summary>
    Public parentCennik As tCennik

    ''' <summary>
    ''' Collects the catalog items to add, from stock cards or from the catalog, into
    ''' listOznaceneKatalog. It then creates one price-list item for each catalog item that is not
    ''' yet present and, in read-only mode, commits and refreshes the parent grid. Cancelling a
    ''' dialog or the progress bar leaves without adding anything.
    ''' </summary>
    Private Sub VyberZKatalogu()
        If ParentObject Is Nothing Then
            Info.Vystraha("Pozor, nebol vybraný cenník!")
            Exit Sub
        End If
        ' In read-only mode the panel follows the focused row of the parent price-list grid, so
        ' the target price list is re-read from that row before items are added.
        If Rezim = ePanelRezim.ReadOnly Then
            ParentObject = ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, GridView).FocusedRowHandle)
            parentCennik = ParentObject
        End If

        ' True when the panel sits in the price-list table form. There the large-selection
        ' question is skipped and new items are not pushed into this grid's data source.
        Dim isCennik As Boolean = TypeOf ParentForm Is GridCennik
        Dim question As String =
                "Pri väčšom množstve pridávaných kariet je rýchlejšie pridávanie z tabuľky cenníkov namiesto formulára konkrétneho cenníka. Zrušiť pridávanie?"

        Dim TypKatalog As Type = GetType(tKatalog)
        ' When the Baz setting is on, items are chosen from stock cards (tKarta) instead of the
        ' catalog (tKatalog).
        If oAplikaciaData.SpolocneAppData.Baz Then TypKatalog = GetType(tKarta)

        Dim Criteria As CriteriaOperator = Nothing

        ' Sklady holds warehouse Oids separated by commas, and each entry must parse as a Guid or
        ' Guid.Parse throws. For example, two Oids give an InOperator over two values on
        ' Sklad.Oid. For catalog selection, the criterion keeps catalog items that have at least
        ' one stock card in one of those warehouses. For card selection, it filters the cards
        ' directly.
        If Not ExtensionsString.IsEmpty(parentCennik.Sklady) Then
            Dim skladyCennika As String() = parentCennik.Sklady.Split(New Char() {","c})
            Dim lOidList As Guid() =
                    skladyCennika.ToList() _
                        .ConvertAll(Function(x) Guid.Parse(x)) _
                        .ToArray()
            Dim inOperator As New InOperator("Sklad.Oid", lOidList)
            Dim InOperatorStr As String = inOperator.ToString
            Select Case TypKatalog
                Case GetType(tKatalog)
                    Criteria = CriteriaOperator.Parse("[<tKarta>][^.Oid = Katalog.Oid And " & InOperatorStr & "]")
                Case GetType(tKarta)
                    Criteria = CriteriaOperator.Parse(InOperatorStr)
            End Select
        End If
        Dim listOznaceneKatalog As New List(Of tKatalog)

        ' Stock-card selection: the card grid window is kept under the postfix "CENNIK" and reused
        ' if it is already open, otherwise it is created for this price list.
        If TypKatalog = GetType(tKarta) Then
            Dim Postfix As String = "CENNIK"
            Dim TypLayoutVybranyTyp As String = "Odbyt"
            Dim tmpEditCennik As tCennik = ParentObject

            Dim sklad As tSklad = Nothing

            If Not ExtensionsString.IsEmpty(parentCennik.Sklady) Then
                Dim skladyCennika As String() = parentCennik.Sklady.Split(New Char() {","c})
                Dim lOidList As Guid() =
                        skladyCennika.ToList() _
                            .ConvertAll(Function(x) Guid.Parse(x)) _
                            .ToArray()
                ' A warehouse is passed to a new card window only when the price list names
                ' exactly one. With none or several, sklad stays Nothing.
                If lOidList.Count = 1 Then
                    sklad = Uow.FindObject(Of tSklad)(CriteriaOperator.FromLambda(Of tSklad)(Function(f) f.Oid = lOidList(0)))
                End If
            End If

            Dim karta As GridKarta = oAplikaciaWin.VratOtvoreneOkno(Postfix)
            If karta Is Nothing Then
                oAplikaciaWin.PridajOtvoreneOkno(Postfix, New GridKarta(oAplikaciaWin, tmpEditCennik, sklad))
                ' The window is read back from the registry after registering it, so karta always
                ' refers to the registered instance.
                karta = oAplikaciaWin.VratOtvoreneOkno(Postfix)
            End If

            karta.VolacieOkno = parentFrm

            karta.GridFormParam.Criteria = Criteria
            karta.TypLayout = TypLayoutVybranyTyp
            karta.RezimFormu = eFormRezim.Browse
            karta.UPanelGridKarta.DC_Postfix = Postfix
            karta.UPanelGridKarta.ObdobiePreROT = oAplikaciaWin.ROT.Obdobie
            karta.UPanelGridKarta.BarButtonItemVyber1.Caption = "Vybrať označené"
            ' Modal dialog. The selection is read afterwards from the grid of the window, which
            ' still exists until PozatvarajOkna closes it.
            karta.ShowDialog()

            Dim selectedRows As Integer() = karta.UPanelGridKarta.GridView.GetSelectedRows()
            If selectedRows IsNot Nothing Then
                Dim celkovyPocet As Integer = selectedRows.Count
                ' Above 100 selected rows, outside the price-list table form, the user is asked
                ' whether to stop; answering yes cancels the whole action. For example, 150 rows
                ' trigger the question and 100 rows do not.
                If celkovyPocet > 100 Then
                    If Not isCennik Then
                        If Info.Yn(question) Then
                            Exit Sub
                        End If
                    End If
                End If

                Dim pocitadlo As Integer = 0
                AplikaciaWin.ProgressBarInit("Načítavanie kariet pre položky cenníka", celkovyPocet)
                For Each selRow As Integer In selectedRows
                    Dim kartaObj As tKarta = karta.UPanelGridKarta.GridView.GetRow(selRow)
                    pocitadlo += 1
                    ' A True result from ProgressBarUpdate is treated as cancellation: the bar is
                    ' closed and nothing is added.
                    If (AplikaciaWin.ProgressBarUpdate(
                        $"Karta {pocitadlo} z {celkovyPocet} - {kartaObj?.Katalog?.CisloNazov}", pocitadlo)) Then
                        AplikaciaWin.ProgressBarClose()
                        Exit Sub
                    End If
                    ' Cards without a catalog item are skipped. The catalog item is looked up
                    ' again in this panel's Uow by Oid, so the new item references an object from
                    ' the same session.
                    If kartaObj?.Katalog IsNot Nothing Then
                        listOznaceneKatalog.Add(Uow.FindObject(Of tKatalog)(
                                                CriteriaOperator.FromLambda(Of tKatalog)(Function(f) f.Oid = kartaObj.Katalog.Oid)))
                    End If
                Next

                AplikaciaWin.ProgressBarClose()
            Else
                Exit Sub

            End If
            ' The flag is reset and the card window is closed, so the next selection creates a
            ' fresh window with the new criteria and warehouse.
            karta.UPanelGridKarta.NeriesRezimRucneZadaneMnozstvo = False
            oAplikaciaWin.PozatvarajOkna(Postfix)
        ElseIf TypKatalog = GetType(tKatalog) Then
            ' Catalog selection uses a generic chooser with checkbox row selection, filtered by
            ' Criteria.
            Dim frmGrid As frmVyberZGridu = New frmVyberZGridu(TypKatalog, Uow, oAplikaciaWin, Criteria, Nothing, 0D)
            frmGrid.Text = "Výber položiek z katalógu"
            frmGrid.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
            frmGrid.UPanelGridVyber.CheckBoxRowSelect = True

            Select Case frmGrid.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    Dim selectedRows As Integer() = frmGrid.UPanelGridVyber.GridView.GetSelectedRows()
                    If selectedRows IsNot Nothing Then
                        Dim celkovyPocet As Integer = selectedRows.Count
                        If celkovyPocet > 100 Then
                            If Not isCennik Then
                                If Info.Yn(question) Then
                                    Exit Sub
                                End If
                            End If
                        End If

                        Dim pocitadlo As Integer = 0
                        AplikaciaWin.ProgressBarInit("Načítavanie kariet pre položky cenníka", celkovyPocet)
                        For Each selRow As Integer In selectedRows
                            Dim katalog As tKatalog = frmGrid.UPanelGridVyber.GridView.GetRow(selRow)
                            pocitadlo += 1
                            If (AplikaciaWin.ProgressBarUpdate($"Karta {pocitadlo} z {celkovyPocet} - {katalog?.CisloNazov}",
                                                            pocitadlo)) Then
                                AplikaciaWin.ProgressBarClose()
                                Exit Sub
                            End If

                            If katalog IsNot Nothing Then
                                listOznaceneKatalog.Add(katalog)
                            End If
                        Next

                        AplikaciaWin.ProgressBarClose()
                    Else
                        Exit Sub
                    End If

                ' Cancel stops the action. Any other result except OK leaves the list empty, so
                ' nothing is added.
                Case Windows.Forms.DialogResult.Cancel 'nie
                    Exit Sub
            End Select
            frmGrid.Dispose()

        End If
        ' Second pass: only catalog items that PolozkaEsteNebolaPridana accepts advance the
        ' counter and create an item. With 5 selected and 2 already in the price list, progress
        ' ends at 3 of 5.
        Dim celkovyPocetKatalogov As Integer = listOznaceneKatalog.Count
        Dim pocitadloKatalogov As Integer = 0
        AplikaciaWin.ProgressBarInit("Pridávanie položiek cenníka", celkovyPocetKatalogov)
        For Each Katalog As tKatalog In listOznaceneKatalog
            If Katalog IsNot Nothing Then
                If PolozkaEsteNebolaPridana(Katalog) Then
                    pocitadloKatalogov += 1
                    If (AplikaciaWin.ProgressBarUpdate(
                        $"Pridávam položku {pocitadloKatalogov} z {celkovyPocetKatalogov} - {Katalog.CisloNazov}",
                        pocitadloKatalogov)) Then
                        AplikaciaWin.ProgressBarClose()
                        Exit Sub
                    End If
                    ' The new item is linked to the price list and the catalog item, takes the
                    ' catalog name, and is also added to the price list's CennikPolozky
                    ' collection.
                    Dim cennikPoz As New tCennikPolozka(Uow)
                    cennikPoz.Cennik = parentCennik
                    cennikPoz.Nazov = Katalog.Nazov
                    cennikPoz.Katalog = Katalog
                    parentCennik.CennikPolozky.Add(cennikPoz)
                    If Not isCennik Then
                        ' When the grid is fed by an XPServerCollectionSource, the new item is
                        ' also added to that source's list so the grid shows it.
                        If TypeOf Me.DataSource Is XPServerCollectionSource Then
                            CType(Me.DataSource, IListSource).GetList.Add(cennikPoz)
                        End If
                    End If
                End If
            End If
        Next
        AplikaciaWin.ProgressBarClose()

        ' Only in read-only mode are the additions committed and the parent grid refreshed.
        ' Otherwise they stay uncommitted in Uow.
        If Me.Rezim = ePanelRezim.ReadOnly Then
            AplikaciaWin.ProgressBarInitAndShowSavingText()
            Me.Uow.CommitChanges()
            AplikaciaWin.ProgressBarClose()
            If Me.Rezim = ePanelRezim.ReadOnly Then
                If Me.ParentPanel IsNot Nothing Then
                    Me.ParentPanel.RefreshGrid()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    '''     tlačidlo na vyvolanie dialogového okna s predajnými cenami
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RepositoryCalcEdiCenaDPH_EditValueChanged(sender As Object, e As EventArgs) Handles repositoryCalcEditCenaDPH.EditValueChanged
    End Sub

    ''' <summary>
    ''' Only the ellipsis button reacts, by opening the sales-price dialog for the focused item.
    ''' </summary>
    Private Sub repositoryCalcEditCenaDPH_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repositoryCalcEditCenaDPH.ButtonClick
        'Predajne ceny
        Select Case e.Button.Kind
            Case ButtonPredefines.Ellipsis
                ZobrazPredajneCeny()
        End Select
    End Sub

    ''' <summary>
    '''     tlačidlo na vyvolanie dialogového okna s predajnými cenami
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RepositoryCalcEdiCenaBezDPH_EditValueChanged(sender As Object, e As EventArgs) Handles repositoryCalcEditCenaBezDPH.EditValueChanged
    End Sub

    Private Sub repositoryCalcEditCenaBezDPH_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles repositoryCalcEditCenaBezDPH.ButtonClick
        'Predajne ceny
        Select Case e.Button.Kind
            Case ButtonPredefines.Ellipsis
                ZobrazPredajneCeny()
        End Select
    End Sub

    ''' <summary>
    ''' Runs for each cell about to get an editor, but it changes the column options, so the result
    ''' applies to the whole column. A retail price list allows editing only CenaDph, a wholesale
    ''' one only CenaBezDph. Every other column is read-only but keeps incremental search. Nothing
    ''' changes while parentCennik is Nothing.
    ''' </summary>
    Private Sub GridView_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        If parentCennik IsNot Nothing Then
            'nastavenie ReadOnly DPH
            Select Case e.Column.FieldName
                Case "CenaDph"
                    e.Column.OptionsColumn.AllowIncrementalSearch = False
                    If parentCennik.Charakter = tCennik.eCharakterCennika.Maloobchodný Then
                        e.Column.OptionsColumn.AllowEdit = True
                    Else
                        e.Column.OptionsColumn.AllowEdit = False
                    End If

                    If e.Column.ColumnEdit IsNot Nothing Then
                        ' The focus background colour set in InitCenaColumns is used only when the
                        ' application setting for active-element colouring is on.
                        e.Column.ColumnEdit.Appearance.Options.UseBackColor =
                            AplikaciaBase.PouzitFarbuAktivnyPrvok
                    End If

                Case "CenaBezDph"
                    e.Column.OptionsColumn.AllowIncrementalSearch = False
                    If parentCennik.Charakter = tCennik.eCharakterCennika.Veľkoobchodný Then
                        e.Column.OptionsColumn.AllowEdit = True
                    Else
                        e.Column.OptionsColumn.AllowEdit = False
                    End If
                    If e.Column.ColumnEdit IsNot Nothing Then
                        e.Column.ColumnEdit.Appearance.Options.UseBackColor =
                            AplikaciaBase.PouzitFarbuAktivnyPrvok
                    End If

                Case Else
                    e.Column.OptionsColumn.AllowEdit = False
                    e.Column.OptionsColumn.AllowIncrementalSearch = True
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Enables item selection only when the parent price-list grid has a focused data row (handle 0
    ''' or more). ParentForm must be a GridCennik, otherwise the cast throws.
    ''' </summary>
    Public Sub SkontrolujParentObject()
        If CType(ParentForm, GridCennik).UPanelGridCennik.GridView.FocusedRowHandle < 0 Then
            BarButtonItemVyberPolozky.Enabled = False
        Else
            BarButtonItemVyberPolozky.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks and records in one step. It returns True the first time an Oid is seen and adds that
    ''' Oid to the cache, so duplicates within the same selection are skipped too. With A already in
    ''' the price list, the selection A, B, A gives False, True, False.
    ''' </summary>
    Private Function PolozkaEsteNebolaPridana(polozka As tKatalog) As Boolean
        NaplnZoznamKatalogOid()
        Dim uzPresnePridane As Boolean = ZoznamKatalogOid.Contains(polozka.Oid)
        If uzPresnePridane = False Then ZoznamKatalogOid.Add(polozka.Oid)
        Return uzPresnePridane = False
    End Function

    ''' <summary>
    ''' Clears the cache when it belongs to another price list, then reloads the catalog Oids of
    ''' that price list's items only when the cache is empty. A non-empty cache is trusted as it
    ''' stands and is kept current by additions and DeleteRow.
    ''' </summary>
    Private Sub NaplnZoznamKatalogOid()
        If ParentPreZoznam Is Nothing Or ParentPreZoznam IsNot ParentObject Then
            ZoznamKatalogOid.Clear()
            ParentPreZoznam = ParentObject
        End If
        If ZoznamKatalogOid.Count = 0 Then
            ZoznamKatalogOid = (From c In Uow.Query(Of tCennikPolozka)()
                Where c.Cennik Is ParentObject
                Select c.Katalog.Oid).ToList
        End If
    End Sub

    ''' <summary>
    ''' After the base deletion, the catalog Oid of a deleted item is removed from the cache so the
    ''' same catalog item can be added again. With an XPServerCollectionSourceSun source, the
    ''' deletion is committed immediately.
    ''' </summary>
    Protected Overrides Sub DeleteRow(rowDataObject As XPObjectObneDor)
        MyBase.DeleteRow(rowDataObject)

        If CType(rowDataObject, tCennikPolozka).IsDeleted Then
            NaplnZoznamKatalogOid()
            Dim Katalog As tKatalog = CType(rowDataObject, tCennikPolozka).Katalog
            If Katalog IsNot Nothing Then
                If ZoznamKatalogOid.Contains(Katalog.Oid) Then
                    ZoznamKatalogOid.Remove(Katalog.Oid)
                    If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then Uow.CommitChanges()
                End If
            End If
        End If
    End Sub

    Private Sub uPanelGridCennikPolozky_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        ' Deleting items is refused while the panel is read-only.
        If Rezim = ePanelRezim.ReadOnly Then CancelDelete = True
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = False And e.Alt = True Then
            Select Case e.KeyCode
                Case Keys.J

                Case Else
            End Select

        End If
    End Sub

    Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        RobEtikety()
    End Sub

    ''' <summary>
    ''' Opens the label grid modally and hands it this panel.
    ''' </summary>
    Private Sub RobEtikety()
        Dim gridEtikety As GridEtikety = New GridEtikety(oAplikaciaWin, Me)
        gridEtikety.ShowDialog()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItem1.ItemClick
        ZobrazSkladovuKartu()
    End Sub

    ''' <summary>
    ''' Opens the catalog or stock-card edit form for whatever VratEditKarta resolves. With Ceny
    ''' set, it passes the "PREDAJNECENY" form parameter to the form.
    ''' </summary>
    Private Sub ZobrazSkladovuKartu(Optional Ceny As Boolean = False)
        Dim editObjektPom As XPObjectObneDor = VratEditKarta()

        If editObjektPom Is Nothing Then Exit Sub

        If Ceny Then
            AplikaciaWin.MainForm.SpustEditOknoEditObj(editObjektPom, GetType(EditKatalogKarta), oAplikaciaWin, Nothing,
                                                    EditMod.Change, Nothing, Nothing, "", New FormParam(eAplikaciaTyp.Oasis, "PREDAJNECENY"), Nothing, Nothing, True)
        Else
            AplikaciaWin.MainForm.SpustEditOknoEditObj(editObjektPom, GetType(EditKatalogKarta), oAplikaciaWin, Nothing,
                                                    EditMod.Change, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing when no row is focused or the item has no catalog item or no price list.
    ''' With Sklady Nothing it returns the catalog item. Otherwise it looks for the stock card of
    ''' that catalog item in the single listed warehouse and falls back to the catalog item. For
    ''' example, "g1,g2", an empty string or a card missing in that warehouse all yield the catalog
    ''' item.
    ''' </summary>
    Private Function VratEditKarta() As XPObjectObneDor

        Dim editObjekt As XPObjectObneDor = Nothing

        If (FocusedObject Is Nothing Or EditPolozka?.Katalog Is Nothing Or EditPolozka?.Cennik Is Nothing) Then Return Nothing

        If EditPolozka.Cennik.Sklady Is Nothing Then
            Return EditPolozka.Katalog
        Else
            'Naplní zoznam s maximálne jednou hodnotou, pretože hodnota "Sklady" môže mať
            'iba jeden Oid
            Dim listOfOids As String() = EditPolozka.Cennik.Sklady.Split(",")
            If listOfOids.Length = 1 Then
                Dim tmpSkladOid As Guid = Guid.Empty
                If Guid.TryParse(listOfOids(0), tmpSkladOid) Then
                    editObjekt = Uow.FindObject(Of Data.tKarta)(
                        CriteriaOperator.Parse("Katalog=? and Sklad.Oid=?", EditPolozka.Katalog, tmpSkladOid))
                End If
            End If
            If editObjekt Is Nothing Then editObjekt = EditPolozka.Katalog
            Return editObjekt
        End If
    End Function

    ''' <summary>
    ''' Closes the active editor first so a pending cell value reaches the item. The card or catalog
    ''' item is reloaded in a separate unit of work for the dialog, and that unit of work is rolled
    ''' back at the end, discarding anything left uncommitted there. Non-zero prices returned by the
    ''' dialog are copied to the item and committed in Uow; zero counts as "no change", so a price
    ''' cannot be set to 0 here. For example, a dialog result of 12.5 with VAT and 0 without VAT
    ''' updates only CenaDph.
    ''' </summary>
    Private Sub ZobrazPredajneCeny()
        Me.GridView.CloseEditor()

        Dim editObjekt As XPObjectObneDor = VratEditKarta()

        If editObjekt Is Nothing Or EditPolozka Is Nothing Then Exit Sub

        Dim UowTemp As New UnitOfWorkEcoSun(oAplikaciaData)
        editObjekt = UowTemp.FindObject(editObjekt.GetType, CriteriaOperator.Parse("Oid = ?", editObjekt.Oid))
        If editObjekt Is Nothing Then Exit Sub

        Dim parametre As New EditDetailParametre With _
            {
                .AplikaciaWin = oAplikaciaWin,
                .EditObject = editObjekt,
                .EditObjectType = editObjekt.GetType,
                .EditMod = EditMod.Change
            }
        Dim frmPredajneCeny As New EditPredajneCeny(parametre, EditPolozka)
        frmPredajneCeny.ShowDialog()

        Dim zmena As Boolean
        If Not frmPredajneCeny.CenaDPH = 0 Then
            EditPolozka.CenaDph = frmPredajneCeny.CenaDPH
            zmena = True
        End If
        If Not frmPredajneCeny.CenaBez = 0 Then
            EditPolozka.CenaBezDph = frmPredajneCeny.CenaBez
            zmena = True
        End If

        If zmena Then Uow.CommitChanges()


        UowTemp.RollbackTransaction()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItem2.ItemClick
        ZobrazSkladovuKartu(True)
    End Sub

    Private Sub BarButtonItemNovaCena_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemNovaCena.ItemClick
        ZobrazPredajneCeny()
    End Sub

    ''' <summary>
    ''' Plain K opens the card, F5 starts item selection, and Enter opens the sales-price dialog.
    ''' Alt+C opens the card with prices, and Alt+A opens the sales-price dialog only while the
    ''' new-price button is visible.
    ''' </summary>
    Private Sub uPanelGridCennikPolozky_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = False And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.K
                    ZobrazSkladovuKartu()
                Case Keys.F5
                    VyberZKatalogu()
                Case Keys.Enter
                    ZobrazPredajneCeny()
                Case Else
            End Select
        ElseIf e.Control = False And e.Alt = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.C
                    ZobrazSkladovuKartu(True)
                Case Keys.A
                    If BarButtonItemNovaCena.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        ZobrazPredajneCeny()
                    End If
                Case Else
            End Select
        ElseIf e.Control = True And e.Alt = True And e.Shift = False Then
        End If
    End Sub

    ''' <summary>
    ''' The pending binding edit is ended first. The editor value is then written to the focused
    ''' item, and in read-only mode it is committed immediately.
    ''' </summary>
    Private Sub repositoryCalcEditCenaDPH_Validating(sender As Object, e As CancelEventArgs) Handles repositoryCalcEditCenaDPH.Validating

        Me.BindingContext(Me.DataSource).EndCurrentEdit()

        Dim ed As CustomEdit = DirectCast(sender, CustomEdit)
        Dim cpol As tCennikPolozka = GridView.GetRow(GridView.FocusedRowHandle)

        cpol.CenaDph = CType(ed, DevExpress.XtraEditors.CalcEdit).EditValue

        If Rezim = ePanelRezim.ReadOnly Then Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' For the two price columns, the editor becomes read-only when the user's view right on the
    ''' price-list items agenda is Zakazat or Citat. The focused item also gets VyskakovacieOkno as
    ''' its warning callback.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        If GridView.FocusedColumn.FieldName = "CenaBezDph" Or GridView.FocusedColumn.FieldName = "CenaDph" Then
            GridView.FocusedColumn.ColumnEdit.ReadOnly = False
            If oAplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolozkyCennikov", eOpravnenieAgendaCo.Zobrazit) _
               = eOpravnenieAgendaUzivatel.Zakazat Or
               oAplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolozkyCennikov",
                                                                eOpravnenieAgendaCo.Zobrazit) _
               = eOpravnenieAgendaUzivatel.Citat Then _
                GridView.FocusedColumn.ColumnEdit.ReadOnly = True

            If EditPolozka IsNot Nothing Then EditPolozka.FuncUpozornenieVyskakovacieOkno = AddressOf VyskakovacieOkno
            If GridView.ActiveEditor IsNot Nothing Then GridView.ActiveEditor.Refresh()
        End If
    End Sub

    Private Sub repositoryCalcEditCenaBezDPH_Validating(sender As Object, e As CancelEventArgs) Handles repositoryCalcEditCenaBezDPH.Validating
        Me.BindingContext(Me.DataSource).EndCurrentEdit()
        Dim ed As CustomEdit = DirectCast(sender, CustomEdit)
        Dim cpol As tCennikPolozka = GridView.GetRow(GridView.FocusedRowHandle)

        cpol.CenaBezDph = CType(CType(ed, DevExpress.XtraEditors.CalcEdit).EditValue, Decimal)

        If Rezim = ePanelRezim.ReadOnly Then Uow.CommitChanges()
    End Sub

    Private Sub uPanelGridCennikPolozky_MouseDoubleClick(sender As Object, e As MouseEventArgs) _
        Handles GridControl.MouseDoubleClick

        ZobrazPredajneCeny()

    End Sub

    ''' <summary>
    ''' Focused row as a price-list item. It is Nothing in the designer or when no row is focused,
    ''' and the cast throws if the focused object is of another type.
    ''' </summary>
    Public ReadOnly Property EditPolozka As tCennikPolozka
        Get
            If Not Systemove.IsDesignMode Then
                If FocusedObject Is Nothing Then Return Nothing

                Return CType(FocusedObject, tCennikPolozka)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Warning callback handed to the item: it shows the text and always returns True.
    ''' </summary>
    Private Function VyskakovacieOkno(pText As String) As Boolean

        Info.Vystraha(pText)
        Return True

    End Function

    ''' <summary>
    ''' gridVyberTyp must have a constructor that takes oAplikaciaWin. On OK, the chosen document is
    ''' loaded as dokladTyp in this Uow and its items are imported into the parent price list. The
    ''' chosen object is cleared before the Using block disposes the form.
    ''' </summary>
    Private Sub ImportujPolozky(gridVyberTyp As Type, dokladTyp As Type)
        Using formularVyberu As bXtraForm = Activator.CreateInstance(gridVyberTyp, oAplikaciaWin)
            formularVyberu.RezimFormu = eFormRezim.Browse
            formularVyberu.GridFormParam.ParentObject = ParentObject

            Dim drRes As DialogResult = formularVyberu.ShowDialog()
            If drRes = DialogResult.OK Then
                Dim doklad As tDoklad = Uow.GetObjectByKey(dokladTyp, formularVyberu.GridPanel.VybranyObject?.Oid)
                If doklad IsNot Nothing Then
                    Dim cennik As tCennik = ParentObject
                    cennik.ImportujPolozky(doklad)
                End If
            End If

            formularVyberu.GridPanel.VybranyObject = Nothing
        End Using
    End Sub

    Private Sub BarButtonItemImportVE_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportVE.ItemClick
        ' Each import button pairs a document grid type with the document type loaded from it.
        ImportujPolozky(GetType(GridVE), GetType(tDokladVE))
    End Sub

    Private Sub BarButtonItemImportPE_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportPE.ItemClick
        ImportujPolozky(GetType(GridPE), GetType(tDokladPE))
    End Sub

    Private Sub BarButtonItemImportVI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportVI.ItemClick
        ImportujPolozky(GetType(GridVI), GetType(tDokladVI))
    End Sub

    Private Sub BarButtonItemImportPI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportPI.ItemClick
        ImportujPolozky(GetType(GridPI), GetType(tDokladPI))
    End Sub

    Private Sub BarButtonItemImportODPFV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportODPFV.ItemClick
        ImportujPolozky(GetType(GridODPFV), GetType(tDokladODPFV))
    End Sub

    Private Sub BarButtonItemImportOVPFD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportOVPFD.ItemClick
        ImportujPolozky(GetType(GridOVPFD), GetType(tDokladOVPFD))
    End Sub

    Private Sub BarButtonItemImportCP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportCP.ItemClick
        ImportujPolozky(GetType(GridCP), GetType(tDokladCP))
    End Sub

    Private Sub BarButtonItemImportCD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportCD.ItemClick
        ImportujPolozky(GetType(GridCD), GetType(tDokladCD))
    End Sub

    Private Sub BarButtonItemImportINV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemImportINV.ItemClick
        ImportujPolozky(GetType(GridInventurneDoklady), GetType(tDokladInventura))
    End Sub

    Private Sub BarButtonItemPrehľadyKarty_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemPrehľadyKarty.ItemClick
        ' The overview opens only when VratEditKarta resolves a stock card, which needs exactly
        ' one warehouse on the price list and an existing card there. Otherwise a warning is
        ' shown.
        Dim editObjektPom As XPObjectObneDor = VratEditKarta()
        If TypeOf editObjektPom Is tKarta Then
            UkazPrehladyKarty(1, editObjektPom)
        Else
            Info.Vystraha($"Nie je možné nájsť skladovú kartu (na cenníku nie je nastavený konkrétny sklad alebo na danom sklade karta neexistuje)")
        End If
    End Sub

    Private Sub BarButtonItemPrehladPohybov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemPrehladPohybov.ItemClick
        Dim editObjektPom As XPObjectObneDor = VratEditKarta()
        If TypeOf editObjektPom Is tKarta Then
            UkazPrehladyKarty(2, editObjektPom)
        Else
            Info.Vystraha($"Nie je možné nájsť skladovú kartu (na cenníku nie je nastavený konkrétny sklad alebo na danom sklade karta neexistuje)")
        End If
    End Sub

    Private Sub BarButtonItemPriemCeny_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemPriemCeny.ItemClick
        Dim editObjektPom As XPObjectObneDor = VratEditKarta()
        If TypeOf editObjektPom Is tKarta Then
            UkazPrehladyKarty(3, editObjektPom)
        Else
            Info.Vystraha($"Nie je možné nájsť skladovú kartu (na cenníku nie je nastavený konkrétny sklad alebo na danom sklade karta neexistuje)")
        End If
    End Sub

    Private Sub BarButtonItemStavyPoSkladoch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemStavyPoSkladoch.ItemClick
        Dim editObjektPom As XPObjectObneDor = VratEditKarta()
        If TypeOf editObjektPom Is tKarta Then
            UkazPrehladyKarty(6, editObjektPom)
        Else
            Info.Vystraha($"Nie je možné nájsť skladovú kartu (na cenníku nie je nastavený konkrétny sklad alebo na danom sklade karta neexistuje)")
        End If
    End Sub

    Private Sub BarButtonItemPohybySkladAObd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemPohybySkladAObd.ItemClick
        Dim editObjektPom As XPObjectObneDor = VratEditKarta()
        If TypeOf editObjektPom Is tKarta Then
            UkazPrehladyKarty(9, editObjektPom)
        Else
            Info.Vystraha($"Nie je možné nájsť skladovú kartu (na cenníku nie je nastavený konkrétny sklad alebo na danom sklade karta neexistuje)")
        End If
    End Sub

    ''' <summary>
    ''' The overview window opens only when the user's "VidietMarzu" access is not Zakazat. cislo is
    ''' passed unchanged to FormKartaPrehlady.
    ''' </summary>
    Private Sub UkazPrehladyKarty(cislo As Integer, karta As tKarta)
        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Zakazat Then
            Info.Vystraha("Nemáte oprávnenie na túto akciu")
        Else
            Dim prehladyKarty As New FormKartaPrehlady(oAplikaciaWin, karta, Me)
            prehladyKarty.UkazPrehladyKarty(cislo)
        End If
    End Sub

End Class
End Namespace
