' Turns a grid of proposed stock items into purchase orders for this form.
' NastavPrvkyDodavatelovASkladov fills and binds the supplier and warehouse pickers, and
' PriradDataSourceZoznam binds the proposal grid and makes only the quantity columns editable.
' Generovat reads the grid rows that have a positive Kusy and checks summary-card lines against
' freshly loaded stock and limits. It also checks order types, asks for confirmation, then builds
' and commits one order per supplier and recipient pair in the shared Uow. DajUowZaPredosleRoky
' opens units of work for the earlier accounting years that a look-back window reaches.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieObjednavokZasoby
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "atributy"

#End Region


    ''' <summary>
    ''' Returns one unit of work for each earlier year touched by the window from dnes minus
    ''' kolkoDniDozadu up to dnes; the current year is never included. For example, with calendar
    ''' years, looking back 400 days from early in year Y starts in year Y-2, so the list holds Y-2
    ''' and Y-1. If the window stays inside the current year, the list is empty.
    ''' </summary>
    Private Function DajUowZaPredosleRoky(ByVal zdrojovyUow As UnitOfWorkEcoSun,
                                          ByVal dnes As Date, ByVal kolkoDniDozadu As Integer) As List(Of UnitOfWorkEcoSun)

        Dim result As New List(Of UnitOfWorkEcoSun)
        If zdrojovyUow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim datumNaZaciatokHladania As Date = dnes.Date.AddDays(-kolkoDniDozadu)

            ' With calendar years, a window that starts in the current year needs no other year,
            ' so the loop runs only when the start falls in an earlier year.
            If datumNaZaciatokHladania.Year <> dnes.Date.Year Then  'ak nezacina nas rok

                For intRok As Integer = datumNaZaciatokHladania.Year To dnes.Year - 1
                    result.Add(DatoveFunkcieEcosun.DajUowRoka(intRok.ToString, zdrojovyUow, False, "1"))
                Next intRok
            End If
        Else

            Dim datumNaZaciatokHladania As Date = dnes.Date.AddDays(-kolkoDniDozadu)
            ' Non-calendar accounting years cannot be worked out from Date.Year, so the years that
            ' overlap the range are asked from ROTDict instead.
            For Each Rok As AppRok In zdrojovyUow.AplikaciaData.ROTDict.RokyPretinajuceRozsah(
                datumNaZaciatokHladania,
                dnes)
                ' The overlap includes the application's own year, which is skipped so that only
                ' earlier years are returned.
                If Rok.Rok <> zdrojovyUow.AplikaciaData.ROT.AppRok.Rok Then
                    result.Add(DatoveFunkcieEcosun.DajUowRoka(Rok.Rok, zdrojovyUow, False, "1"))
                End If
            Next Rok

        End If
        Return result
    End Function

    Private Function DajVyfiltrovanyPocetKusov(ByVal NeuvazovatKontrahovane As Boolean, ByVal BCheckEditNeuvazovatRezervacie As Boolean, ByVal doporucenaZasoba As Decimal) As Decimal

        Return 0

    End Function

    Private Sub PridatDataSourceOrganizacie()
        ' Binds suppliers by Oid and shows Nazov. The popup is at least as wide as the editor and
        ' 250 pixels tall.
        BCheckedComboBoxEditDodavatel.Properties.DataSource = Dodavatelia
        BCheckedComboBoxEditDodavatel.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditDodavatel.Properties.DisplayMember = "Nazov"
        BCheckedComboBoxEditDodavatel.Properties.PopupFormMinSize = New Size(BCheckedComboBoxEditDodavatel.Width, 250)
    End Sub

    Private Sub PriradDataSourceSklady()
        Dim vyberSkladList As String = String.Empty

        BCheckedComboBoxEditSklad.Properties.DataSource = Sklady
        BCheckedComboBoxEditSklad.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditSklad.Properties.DisplayMember = "CisloNazov"
        BCheckedComboBoxEditSklad.Properties.PopupFormMinSize = New Size(BCheckedComboBoxEditSklad.Width, 250)

        ' With Obvofen, the warehouses are bound but none are preselected.
        If AplikaciaData.SpolocneAppData.Obvofen Then Exit Sub

        If Sklady IsNot Nothing Then
            For Each sklad As tSklad In Sklady
                ' Builds a comma-separated Oid list with a trailing separator. For warehouses A
                ' and B this gives "A, B, ", which the Trim on the next assignment reduces to "A,
                ' B", so every warehouse starts checked.
                vyberSkladList = String.Format("{0}{1}, ", vyberSkladList, sklad.Oid)
            Next sklad

            ' VypniRefresh is held True only while the selection is set programmatically and
            ' refreshed, then reset.
            VypniRefresh = True
            BCheckedComboBoxEditSklad.EditValue = vyberSkladList.Trim(" "c, ","c)
            BCheckedComboBoxEditSklad.RefreshEditValue()
            VypniRefresh = False
        End If
    End Sub

    Private Sub PriradDataSourceZoznam()
        ' The grid is set up as read-only with double-click actions turned off. NastavStlpec then
        ' re-enables editing for the two quantity columns only.
        UPanelGridZoznam.ZobrazitBarNadpis = False
        UPanelGridZoznam.SchovajToolbar(False)
        UPanelGridZoznam.ZakazEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        ' Columns exist only after InitAsParent, so the NastavStlpec calls must come after it.
        UPanelGridZoznam.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)

        NastavStlpec("Kusy")
        NastavStlpec("VedlajsiaMJ")
    End Sub

    ''' <summary>
    ''' Does nothing when the grid has no column with this name. Otherwise it gives the column its
    ''' own calc editor and bold styling, and makes it the only kind of editable column.
    ''' </summary>
    Private Sub NastavStlpec(ByVal NazovStlpca As String)
        Dim column As GridColumn = UPanelGridZoznam.GridView.Columns(NazovStlpca)
        If column IsNot Nothing Then
            UPanelGridZoznam.GridControl.BeginUpdate()

            ' Each call replaces the RepositoryKusy field, so after both calls it refers to the
            ' VedlajsiaMJ editor, while both editors stay registered in RepositoryItems.
            RepositoryKusy = New bRepositoryItemCalcEdit()
            ' The same three-decimal format serves as both edit mask and display format, so typed
            ' and shown values agree.
            Dim cisloFormatPredajna As String = SpolFun.NastavFormatCisla(3)
            RepositoryKusy.Buttons.Clear()
            ' Dots in the field name are replaced, so a field "A.B" gives the editor name
            ' "RICE_A_B".
            RepositoryKusy.Name = "RICE_" & column.FieldName.Replace(".", "_")
            RepositoryKusy.Appearance.BackColor = Skin.GetFarbaFocusedControl
            RepositoryKusy.EditMask = cisloFormatPredajna
            UPanelGridZoznam.GridControl.RepositoryItems.Add(RepositoryKusy)
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.DisplayFormat.FormatString = cisloFormatPredajna
            column.ColumnEdit = RepositoryKusy
            column.OptionsColumn.AllowEdit = True
            column.OptionsColumn.AllowMove = False
            column.OptionsColumn.AllowShowHide = False
            column.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            column.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
            column.AppearanceHeader.Options.UseFont = True
            column.AppearanceCell.Options.UseFont = True

            ' View-level editing must be on, or the column's AllowEdit has no effect; ZakazEdit
            ' set earlier still keeps the other columns locked.
            UPanelGridZoznam.GridView.OptionsBehavior.Editable = True

            UPanelGridZoznam.GridView.FocusedColumn = column

            UPanelGridZoznam.GridControl.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Returns False on any failed check or when the user declines, and True after all orders are
    ''' committed and the panel refreshed.
    ''' </summary>
    Private Function Generovat() As Boolean
        Dim datumVystavenia As Date = BDateEditDatumVystavenia.EditValue
        Dim positions As New List(Of tGenerovanieObjednavokZasobyPolozka)
        ' Walks the data rows the view currently exposes and keeps only lines with a positive
        ' quantity.
        For row As Integer = 0 To UPanelGridZoznam.GridView.DataRowCount - 1
            Dim position = DirectCast(UPanelGridZoznam.GridView.GetRow(row), tGenerovanieObjednavokZasobyPolozka)
            If position.Kusy > 0 Then
                positions.Add(position)
            End If
        Next row
        Dim sumarnePolozky = positions.Where(Function(x) ObjednavkySumarnychKarietLorreRex.JeSumarna(x.Karta)).ToList()
        If sumarnePolozky.Count > 0 Then
            If NepodporovanyRezimLorreRex() Then
                Info.Vystraha("Sumárne karty sa objednávajú podľa limitov samostatne za sklad.")
                Return False
            End If

            ' A separate unit of work, disposed right after the check, reloads the cards and their
            ' stock. Any error text, or any difference in stock, reserved, contracted, lower limit
            ' or recommended stock against the grid values, stops generation before anything is
            ' created.
            Using uowIndividualny As New UnitOfWorkEcoSun(CType(ADE, AplikaciaData))
                Dim karty = sumarnePolozky.Select(Function(x) uowIndividualny.FindObjectByOid(Of tKarta)(x.Karta.Oid, False)).ToList()
                Dim zasobySumarne = ObjednavkySumarnychKarietLorreRex.NacitajZasoby(uowIndividualny, karty)
                For Each pol In sumarnePolozky
                    Dim zasoba = zasobySumarne(pol.Karta.Oid)
                    Dim celkovaZasoba = karty.First(Function(x) x.Oid = pol.Karta.Oid)
                    If Not String.IsNullOrEmpty(zasoba.Chyba) _
                            OrElse zasoba.Stav <> pol.StavMaterialu _
                            OrElse zasoba.Rezervovane <> pol.RezervovaneMaterialu _
                            OrElse zasoba.Kontrahovane <> pol.KontrahovaneMaterialu _
                            OrElse celkovaZasoba.SpodnyLimit <> pol.Karta.SpodnyLimit _
                            OrElse celkovaZasoba.DoporucZasoba <> pol.Karta.DoporucZasoba Then
                        Info.Vystraha("Zásoby alebo limity materiálu sa zmenili. Obnovte návrh objednávok.")
                        Return False
                    End If
                Next pol
            End Using
        End If
        Dim usableLineItems = positions.Where(Function(pol) pol.Kusy > 0).ToList()
        ' Distinct works on object references. Lines with no recipient count as one group.
        Dim suppliers = usableLineItems.Select(Function(pol) pol.Organizacia).Distinct().ToList()
        Dim customers = usableLineItems.Select(Function(pol) pol.Prijemca).Distinct().ToList()
        ' Under Tormero a responsible user is mandatory.
        If ADE.SpolocneAppData.Tormero AndAlso BLookUpEditZodpovedny.EditValue Is Nothing Then
            Info.Vystraha("Pole zodpovedný musí byť vyplnené!")
            Return False
        End If
        ' For suppliers that have summary-card lines, the order type is resolved as in the loop
        ' below: the supplier's TypDokladuOV first, then the type with Kod 450-00. It must count
        ' contracted quantity, and this is checked before the confirmation so that nothing is
        ' created on failure.
        For Each supplier In sumarnePolozky.Select(Function(x) x.Organizacia).Distinct()
            Dim typ As tDokladTyp = Nothing
            If Not supplier.TypDokladuOV.IsEmpty Then
                typ = Uow.FindObjectByOid(Of tDokladTyp)(supplier.TypDokladuOV, False)
            End If
            If typ Is Nothing Then
                typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(
                                                "Kod = ?", {"450-00"}))
            End If
            If typ Is Nothing OrElse typ.NerobitRezervaciuKontrahovane Then
                Info.Vystraha("Pre materiál vyberte typ objednávky, ktorý napočítava kontrahované množstvo.")
                Return False
            End If
        Next supplier

        ' The suppliers list is empty only when no line has a positive quantity.
        If suppliers.Count > 0 Then
            If Not Info.Yn($"Vygenerujú sa objednávky pre {suppliers.Count} dodávateľov.", "Pokračovať?") Then
                Return False
            End If
        Else
            Info.Vystraha("Žiadna objednávka nebude vygenerovaná!")
            Return False
        End If

        ' Tries every supplier and recipient pair and skips pairs with no lines. For example, 2
        ' suppliers and 3 recipients with lines for only 4 pairs give 4 orders.
        For Each supplier In suppliers
            For Each customer In customers
                ' Lines are matched to the pair by reference. A missing recipient is matched by Is
                ' Nothing.
                Dim supplierCustomer = If(customer Is Nothing,
                                          positions.Where(
                                              Function(pol) pol.Organizacia Is supplier AndAlso pol.Prijemca Is Nothing).ToList(),
                                          positions.Where(
                                              Function(pol) pol.Organizacia Is supplier AndAlso pol.Prijemca Is customer).ToList())

                If supplierCustomer.Count = 0 Then
                    Continue For
                End If

                Dim polo As New tDokladOVPFD(Uow)

                ' The recipient becomes the order's own address, and it may be Nothing.
                polo.VlastnaAdresa = customer

                polo.OBJ = True

                polo.Organizacia = supplier

                ' The VAT ID is copied only when the supplier has one, otherwise the order keeps
                ' its default.
                If Not String.IsNullOrEmpty(supplier.ICDPH) Then
                    polo.ICDPH = supplier.ICDPH
                End If
                polo.FakturacnaAdresa = supplier.FakturacnaAdresa
                polo.Datum = datumVystavenia
                polo.OznacX = "X"
                If Not supplier.TypDokladuOV.IsEmpty Then
                    polo.Typ = Uow.FindObjectByOid(Of tDokladTyp)(supplier.TypDokladuOV, False)
                End If
                If polo.Typ Is Nothing Then
                    polo.Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse(
                                                String.Format("{0} = ?", NameOf(tDokladTyp.Kod)), {"450-00"}))
                End If

                If BLookUpEditZodpovedny.EditValue IsNot Nothing Then
                    polo.Zodpovedny = CType(BLookUpEditZodpovedny.EditValueObject, tUzivatel)
                End If
                ' Repeats the type rule per order. The unsaved order is deleted before returning,
                ' but orders already committed for earlier pairs remain.
                If supplierCustomer.Any(Function(x) ObjednavkySumarnychKarietLorreRex.JeSumarna(x.Karta)) _
                        AndAlso (polo.Typ Is Nothing OrElse polo.Typ.NerobitRezervaciuKontrahovane) Then
                    polo.Delete()
                    Info.Vystraha("Pre materiál vyberte typ objednávky, ktorý napočítava kontrahované množstvo.")
                    Return False
                End If

                For Each bod In supplierCustomer
                    Dim novaPoloha As New tPolOPF(Uow)

                    polo.Polozky.Add(novaPoloha)
                    novaPoloha.SkladKarta = bod.Karta

                    ' Without an ordering unit, the quantity goes to both Prijem and Prijem_mj in
                    ' the catalog unit. Otherwise prices are zeroed, and the ordering unit is set
                    ' and recalculated, with packaging counts derived first for packaging-type
                    ' units.
                    If bod.Karta.MjPreObjednavky Is Nothing Then
                        novaPoloha.Prijem = bod.Kusy
                        novaPoloha.Prijem_mj = bod.Kusy
                        novaPoloha.MJ = bod.Karta.Katalog.MJ
                    Else
                        novaPoloha.Prijem = bod.Kusy
                        novaPoloha.CenaDph = 0
                        novaPoloha.CenaBezDph = 0
                        novaPoloha.MJ = bod.Karta.MjPreObjednavky.MJ
                        novaPoloha.MJPV = bod.Karta.MjPreObjednavky
                        If novaPoloha.MJPV.Typ = eTypMJ.Balenie Then
                            novaPoloha.Balenie = novaPoloha.MJPV.PrepocetMJ(bod.Kusy, True)
                        End If
                        novaPoloha.PrepocetMJ(False)
                    End If
                Next bod

                ' Each order is committed on its own, so orders saved for earlier pairs stay even
                ' if a later pair fails.
                Uow.CommitChanges()
            Next customer
        Next supplier

        panel.RefreshGrid()

        Return True
    End Function

    Private Sub NastavPrvkyDodavatelovASkladov()
        ' Suppliers are loaded before the supplier combo is bound to Dodavatelia.
        NaplnOrganizacie()

        PridatDataSourceOrganizacie()

        PriradDataSourceSklady()
    End Sub

End Class
End Namespace
