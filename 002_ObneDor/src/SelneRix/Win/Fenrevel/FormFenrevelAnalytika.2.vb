' Turns the user's selection in the analytics grids or chart into a drill-down copy of this form,
' or opens the record behind a detail row (a document, a supplier complaint or a balance) in an
' edit window. VybratePolozky is the shared step: both the drill-down button and the open-document
' button read the chosen items through it. All of it depends on the same form state: Vysledok,
' FilterZmeneny, DataPrehladu and which tab is selected. Each path that opens a record checks
' rights, creates a unit of work for the record's year, and finds the object by Oid through
' GlobalData.GetSecurityCriteria. Only then does it hand the object to the main form's edit
' window. Grid and chart events lead to ZobrazDetail or ZobrazGraf, and chart redraws are skipped
' while Inicializujem is set.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
    Inherits ObneDor.Fw.Win.bXtraForm



    ''' <summary>
    ''' Outside the detail tab, the selection is derived from keys: only keys that OdStrana maps to
    ''' FenrevelAnalytikaPolozka are kept, and each one is expanded through DodavateliaOMC. On the
    ''' detail tab, the selected grid rows are matched to PolozkyDetailu by key.
    ''' </summary>
    Private Function VybratePolozky() As List(Of FenrevelAnalytikaPolozka)
        ' A missing result or a changed filter gives an empty list, so callers never act on rows
        ' that no longer match the filter.
        If Vysledok Is Nothing OrElse FilterZmeneny Then
            Return New List(Of FenrevelAnalytikaPolozka)()
        ElseIf karty.SelectedTabPage IsNot kartaDetail Then
            Return VybrateKluce().
                Where(Function(k) OdStrana(k) = GetType(FenrevelAnalytikaPolozka)).
                SelectMany(Function(k) DodavateliaOMC(k)).
                Distinct().
                ToList()
        End If

        Dim vybrane As New List(Of FenrevelAnalytikaPolozka)()
        ' If nothing is multi-selected, the focused row counts as the selection. A negative handle
        ' means there is no usable row, so nothing is added.
        Dim vybrateRadky As List(Of Integer) = viewDetail.GetSelectedRows().ToList()
        If vybrateRadky.Count = 0 AndAlso viewDetail.FocusedRowHandle >= 0 Then
            vybrateRadky.Add(viewDetail.FocusedRowHandle)
        End If

        ' A lookup returns an empty sequence for an unknown key, so an unmatched row adds nothing
        ' instead of throwing. Several items that share one key are all added.
        Dim polozkyPodlaKluca = PolozkyDetailu.ToLookup(Function(p) p.Kluc)
        For Each rh As Integer In vybrateRadky
            ' Handles without a data row, such as group rows, give Nothing and are skipped.
            Dim row As DataRow = viewDetail.GetDataRow(rh)
            If row Is Nothing Then Continue For

            ' Every detail row must carry _Rok, _DokladOid, _PolozkaOid and _Zdroj with values; a
            ' DBNull here throws.
            Dim rok As String = CStr(row("_Rok"))
            Dim dokladOid As Guid = CType(row("_DokladOid"), Guid)
            Dim polozkaOid As Guid = CType(row("_PolozkaOid"), Guid)
            ' This key must have exactly the form of FenrevelAnalytikaPolozka.Kluc,
            ' rok|dokladOid|polozkaOid|zdroj. Any difference in order, separator or Guid format
            ' matches no item, and the row silently adds nothing.
            Dim linkDokumentuPolozky As String = rok & "|" & dokladOid.ToString() &
            "|" & polozkaOid.ToString() & "|" & CStr(row("_Zdroj"))
            vybrane.AddRange(polozkyPodlaKluca(linkDokumentuPolozky))
        Next

        ' The same item reached through several selected rows is returned once, as judged by the
        ' item type's equality.
        Return vybrane.Distinct().ToList()
    End Function

    ''' <summary>
    ''' Opens a new, modeless analytics form whose filter is narrowed to the current selection and
    ''' whose caption describes that selection.
    ''' </summary>
    Private Sub btnGrafVyberu_Click(sender As Object, e As EventArgs) Handles btnGrafVyberu.Click
        Try
            ' A stale result is ignored without a message, unlike the rights check below, which
            ' raises a warning.
            If Vysledok Is Nothing OrElse FilterZmeneny Then
                Return
            ElseIf Not FenrevelAnalytikaNacitanie.MaPristupSnimke(ADE, DataPrehladu) Then
                Throw New UnauthorizedAccessException("Práva snímky sa zmenili. Načítajte dáta znova.")
            End If

            ' FilterVyberu receives exactly one kind of selection. On the detail tab it gets an
            ' empty key list plus the chosen items. On other tabs it gets the selected keys and
            ' Nothing for the items.
            Dim filterDetailu As FenrevelAnalytikaFilter = FenrevelAnalytikaNavigacia.FilterVyberu(
                DataPrehladu,
                Vysledok,
                NacitanyFilter,
                Pohlad,
                If(karty.SelectedTabPage Is kartaDetail, New List(Of String)(), VybrateKluce()),
                If(karty.SelectedTabPage Is kartaDetail, VybratePolozky(), Nothing))
            Dim param As New FormParam(eAplikaciaTyp.FakturaVystavena, "")
            ' An accounting source forces the "trzby" section; any other source keeps this form's
            ' Sekcia.
            param.PomParam = If(filterDetailu.Zdroj = FenrevelAnalytikaZdroj.Uctovnictvo, "trzby", Sekcia)
            Dim Detail As New FormFenrevelAnalytika(AplikaciaWin, param, DataPrehladu, filterDetailu)
            ' A HashSet makes the per-row Contains check below cheap, even on large result tables.
            Dim vybraneKlucePodlaDetailu As New HashSet(Of String)(VybrateKluce())

            Dim popis As String
            ' The caption lists at most five entries joined by "; ". For example, seven selected
            ' groups show only the first five Skupina names in table order.
            If karty.SelectedTabPage IsNot kartaDetail Then
                popis = String.Join("; ", Vysledok.Tabulka.Rows.Cast(Of DataRow)().
                    Where(Function(r) vybraneKlucePodlaDetailu.Contains(CStr(r("Kluc")))).
                    Select(Function(r) CStr(r("Skupina"))).Take(5))
            Else
                ' In the detail tab the caption uses distinct "Kod Produkt" strings, so two items
                ' of the same product appear once.
                popis = String.Join("; ", VybratePolozky().
                    Select(Function(p) p.Kod & " " & p.Produkt).Distinct().Take(5))
            End If

            Detail.PopisVyberu = popis
            Detail.Show(Me)
        Catch ex As Exception
            ' Every failure, including a lost snapshot right, ends here as a warning; nothing
            ' propagates to the caller.
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Matches the stored type name against the simple Name of each candidate type. An unknown name
    ''' returns Nothing, which btnOtvorDoklad reports as "no source document".
    ''' </summary>
    Private Shared Function TypOtvaranehoDokladu(d As FenrevelAnalytikaDoklad) As Type
        Dim kandidati As Type() = {
            GetType(tDokladVE), GetType(tDokladPE), GetType(tDokladPI), GetType(tDokladVI),
            GetType(tDokladODPFV), GetType(tDokladOVPFD), GetType(tDokladCP), GetType(tDokladCD),
            GetType(tParagon), GetType(tDennikDoklad), GetType(tDennik)}
        Return kandidati.FirstOrDefault(Function(t) t.Name = d.TypDokladu)
    End Function

    ''' <summary>
    ''' Gives the agenda name used for the read-rights check. Every type not tested above, including
    ''' tDennikDoklad and tDennik, falls through to "PuDennik".
    ''' </summary>
    Private Shared Function AgendaDokladu(typ As Type) As String
        If typ Is GetType(tDokladVE) Then Return "OasisFaDlVE"
        If typ Is GetType(tDokladPE) Then Return "OasisFaDlPE"
        If typ Is GetType(tDokladPI) Then Return "OasisPI"
        If typ Is GetType(tDokladVI) Then Return "OasisVI"
        If typ Is GetType(tDokladODPFV) Then Return "OasisPdfOD"
        If typ Is GetType(tDokladOVPFD) Then Return "OasisPdfOV"
        If typ Is GetType(tDokladCP) Then Return "OasisCenPon"
        If typ Is GetType(tDokladCD) Then Return "OasisCenDop"
        If typ Is GetType(tParagon) Then Return "ShopPredaj"
        Return "PuDennik"
    End Function

    ''' <summary>
    ''' Branches in a fixed order: a supplier complaint first, then a balance, and only then an
    ''' ordinary document built from the selected items.
    ''' </summary>
    Private Sub btnOtvorDoklad_Click(sender As Object, e As EventArgs) Handles btnOtvorDoklad.Click
        Try
            ' The focused row is read only on the detail tab; on other tabs both special branches
            ' are skipped.
            Dim rowReklamacie As DataRow = If(karty.SelectedTabPage Is kartaDetail, viewDetail.GetFocusedDataRow(), Nothing)
            If Pohlad = FenrevelAnalytikaPohlad.DodavateliaKvalita AndAlso
               rowReklamacie IsNot Nothing AndAlso
               rowReklamacie.Table.Columns.Contains("_ReklamaciaOid") AndAlso
               Not rowReklamacie.IsNull("_ReklamaciaOid") Then
                OtvorDodavatelskuReklamaciu(CType(rowReklamacie("_ReklamaciaOid"), Guid), CStr(rowReklamacie("_Rok")))
                Return
            ElseIf FenrevelAnalytikaPeniaze.JePohlad(Pohlad) OrElse
                   (Pohlad = FenrevelAnalytikaPohlad.KvalitaDat AndAlso
                    rowReklamacie IsNot Nothing AndAlso rowReklamacie.Table.Columns.Contains("_Kluc") AndAlso
                    Not rowReklamacie.IsNull("_Kluc") AndAlso CStr(rowReklamacie("_Kluc")).StartsWith("saldo|")) Then
                OtvorSaldo()
                Return
            End If

            ' Items are grouped by year, Oid and type, so several items of one invoice count as
            ' one document. Three items of one invoice give 1 and open it; items from two invoices
            ' give 2 and fail.
            Dim doklady As List(Of FenrevelAnalytikaDoklad) = VybratePolozky().
                Select(Function(p) p.Doklad).
                GroupBy(Function(d) d.Rok & "|" & d.Oid.ToString() & "|" & d.TypDokladu).
                Select(Function(g) g.First()).
                ToList()

            ' Both an empty selection and a multi-document selection are rejected with the same
            ' message.
            If doklady.Count <> 1 Then
                Throw New ArgumentException("Pre otvorenie vyberte položku jedného dokladu v detaile.")
            End If

            Dim doklad As FenrevelAnalytikaDoklad = doklady(0)
            Dim typ As Type = TypOtvaranehoDokladu(doklad)
            ' Guid.Empty marks a row that has no stored document even when its type name is known.
            If typ Is Nothing OrElse doklad.Oid = Guid.Empty Then
                Throw New ArgumentException("Pre tento riadok nie je dostupný pôvodný doklad.")
            ElseIf Not FenrevelAnalytikaNacitanie.MaPristup(ADE) Then
                Throw New UnauthorizedAccessException("Prezeranie vyžaduje práva na analytické prehľady.")
            End If

            Dim rot As AppRok = Nothing
            ' The document's year must be one of HlavneRoky; its AppRok also supplies the period
            ' for the unit of work.
            If Not ADE.ROTDict.HlavneRoky.TryGetValue(doklad.Rok, rot) Then
                Throw New ArgumentException("Hospodársky rok dokladu nie je dostupný.")
            End If

            ' Paragons open under the sales register, journal types under the accounting journal,
            ' and every other type as an issued invoice.
            Dim otvaranyTyp As eAplikaciaTyp = If(typ Is GetType(tParagon),
                eAplikaciaTyp.EvidenciaPredaja,
                If(typ Is GetType(tDennikDoklad) OrElse typ Is GetType(tDennik),
                   eAplikaciaTyp.DennikUctovnictva,
                   eAplikaciaTyp.FakturaVystavena))
            ' The period string comes from the document date through rot.ObdobieZDatumu.
            Using uow As UnitOfWorkSelneRix = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(
                ADE, doklad.Rok, otvaranyTyp, rot.ObdobieZDatumu(doklad.Datum).ToString())
                If uow Is Nothing Then
                    Throw New ArgumentException("Rok dokladu nemožno otvoriť.")
                End If

                Dim adeRoka As AplikaciaDataSelnerix = DirectCast(uow.AplikaciaData, AplikaciaDataSelnerix)
                ' Rights are checked again against the year's own application data, because the
                ' user's rights there can differ from those of the current context.
                If adeRoka.AktualnyUzivatel.PristupAgendyCZV(AgendaDokladu(typ), eOpravnenieAgendaCo.Citanie, False) = eOpravnenieAgendaUzivatel.Zakazany Then
                    Throw New UnauthorizedAccessException("Nemáte právo čítať túto agendu.")
                ElseIf typ Is GetType(tDokladVE) AndAlso
                       adeRoka.AktualnyUzivatel.Pristup("PristupFV") <> ePristup.Povoleny Then
                    Throw New UnauthorizedAccessException("Nemáte právo na vystavené faktúry / dodacie listy.")
                End If

                Using coll As New XPCollectionSun(uow, typ, False)
                    ' The Oid criterion passes through GetSecurityCriteria before FindObject, so a
                    ' Nothing result covers both a deleted document and one outside the user's
                    ' rights.
                    Dim byDoklad As DevExpress.Data.Filtering.CriteriaOperator =
                        GlobalData.GetSecurityCriteria(coll, DevExpress.Data.Filtering.CriteriaOperator.Parse(
                           "Oid = ?", doklad.Oid))
                    Dim objekt As XPObjectObneDor = TryCast(uow.FindObject(typ, byDoklad), XPObjectObneDor)

                    If objekt Is Nothing Then
                        Throw New ArgumentException("Doklad už nie je dostupný alebo je mimo vašich práv.")
                    Else
                        ' The edit window is opened with the year's AplikaciaWin, not this form's,
                        ' so a missing context stops the open.
                        Dim aw = TryCast(uow.AplikaciaData.odkazAplikaciaWin, AplikaciaWin)
                        If aw Is Nothing Then
                            Throw New ArgumentException("Aplikačný kontext roka nie je dostupný.")
                        End If

                        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(objekt, Nothing, aw, Nothing, EditMod.Edit, typ, Nothing, "", Nothing, Nothing, Nothing, False)
                    End If
                End Using
            End Using
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: snapshot rights, read right on the "Reklamácie" agenda, and then
    ''' membership of the id in the loaded snapshot. A Guid that is not in DataPrehladu is refused
    ''' before any database access.
    ''' </summary>
    Private Sub OtvorDodavatelskuReklamaciu(id As Guid, rok As String)
        If Not FenrevelAnalytikaNacitanie.MaPristupSnimke(ADE, DataPrehladu) Then
            Throw New UnauthorizedAccessException("Práva snímky sa zmenili; načítajte dáta znova.")
        ElseIf ADE.AktualnyUzivatel.PristupAgendyCZV("Reklamácie", eOpravnenieAgendaCo.Citanie, False) = eOpravnenieAgendaUzivatel.Zakazany Then
            Throw New UnauthorizedAccessException("Nemáte právo čítať reklamácie.")
        ElseIf Not DataPrehladu.DodavatelskeReklamacie.Any(Function(r) r.Oid = id) Then
            Throw New UnauthorizedAccessException("Reklamácia nie je súčasťou dostupnej snímky.")
        End If

        Using uow As UnitOfWorkSelneRix = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(
           ADE, rok, eAplikaciaTyp.Reklamacie, "1")
            ' A tPripad class without a TypReklamacie member is treated the same as a missing unit
            ' of work.
            If uow Is Nothing OrElse uow.GetClassInfo(GetType(tPripad)).FindMember("TypReklamacie") Is Nothing Then
                Throw New ArgumentException("Kontext dodávateľskej reklamácie nie je dostupný.")
            End If

            Using coll As New XPCollectionSun(uow, GetType(tPripad), False)
                ' Besides the Oid, the object must still be a complaint of the supplier kind, so a
                ' case whose type has changed is not found.
                Dim byId As DevExpress.Data.Filtering.CriteriaOperator =
                    GlobalData.GetSecurityCriteria(coll, DevExpress.Data.Filtering.CriteriaOperator.Parse(
                       "Oid = ? And Typ = ? And TypReklamacie = ?",
                       id, eTypPripadu.Reklamácia, eTypReklamacie.Dodávateľská))
                Dim objekt As XPObjectObneDor = TryCast(uow.FindObject(GetType(tPripad), byId), XPObjectObneDor)
                If objekt Is Nothing Then
                    Throw New UnauthorizedAccessException("Reklamácia bola odstránená alebo nie je dostupná.")
                End If

                Dim aw = TryCast(uow.AplikaciaData.odkazAplikaciaWin, AplikaciaWin)
                If aw Is Nothing Then
                    Throw New ArgumentException("Aplikačný kontext roka nie je dostupný.")
                End If

                Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(objekt, Nothing, aw, Nothing, EditMod.Edit, GetType(tPripad), Nothing, "", Nothing, Nothing, Nothing, False)
            End Using

        End Using
    End Sub

    ''' <summary>
    ''' Opens the balance behind the focused detail row. Here the row's _Zdroj column holds the
    ''' balance Oid as a Guid.
    ''' </summary>
    Private Sub OtvorSaldo()
        If Not FenrevelAnalytikaNacitanie.MaPristupSnimke(ADE, DataPrehladu) Then
            Throw New UnauthorizedAccessException("Práva snímky sa zmenili; načítajte dáta znova.")
        End If

        Dim row As DataRow = viewDetail.GetFocusedDataRow()
        ' A balance can be opened only from a focused row on the detail tab.
        If karty.SelectedTabPage IsNot kartaDetail OrElse row Is Nothing Then
            Throw New ArgumentException("Vyberte jeden doklad v podrobnostiach norritec.")
        End If

        ' SingleOrDefault throws if two snapshot balances share an Oid, and returns Nothing if
        ' none matches.
        Dim saldo As FenrevelAnalytikaSaldo = DataPrehladu.Norritec.SingleOrDefault(Function(s) s.Oid = CType(row("_Zdroj"), Guid))
        ' The balance's agenda must still be among those PovoleneSaldoAgendy allows for the
        ' current user.
        If saldo Is Nothing OrElse Not FenrevelAnalytikaNacitanie.PovoleneSaldoAgendy(ADE).Contains(saldo.Agenda) Then
            Throw New UnauthorizedAccessException("Saldo nie je dostupné v povolených agendách.")
        End If

        Using uow As UnitOfWorkSelneRix = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(
           ADE, saldo.Rok, eAplikaciaTyp.DennikUctovnictva, "1")
            If uow Is Nothing Then
                Throw New ArgumentException("Finančný kontext roka nie je dostupný.")
            End If

            Using coll As New XPCollectionSun(uow, GetType(tSaldo), False)
                Dim bySaldo As DevExpress.Data.Filtering.CriteriaOperator =
                    GlobalData.GetSecurityCriteria(coll, DevExpress.Data.Filtering.CriteriaOperator.Parse(
                       "Oid = ?", saldo.Oid))
                Dim objekt As XPObjectObneDor = TryCast(uow.FindObject(GetType(tSaldo), bySaldo), XPObjectObneDor)
                If objekt Is Nothing Then
                    Throw New UnauthorizedAccessException("Saldo bolo odstránené alebo nie je dostupné.")
                End If

                Dim aw = TryCast(uow.AplikaciaData.odkazAplikaciaWin, AplikaciaWin)
                If aw Is Nothing Then
                    Throw New ArgumentException("Aplikačný kontext roka nie je dostupný.")
                End If

                Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(objekt, Nothing, aw, Nothing, EditMod.Edit, GetType(tSaldo), Nothing, "", Nothing, Nothing, Nothing, False)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Collects the _Kluc of every selected summary row. An empty selection still calls
    ''' ZobrazDetail, with an empty list.
    ''' </summary>
    Private Sub btnDetail_Click(sender As Object, e As EventArgs) Handles btnDetail.Click
        Dim klucePuvodne As New List(Of String)()
        For Each rh As Integer In viewSuhrn.GetSelectedRows()
            Dim row As DataRow = viewSuhrn.GetDataRow(rh)
            If row IsNot Nothing Then klucePuvodne.Add(CStr(row("_Kluc")))
        Next
        ZobrazDetail(klucePuvodne)
    End Sub

    Private Sub gridSuhrn_DoubleClick(sender As Object, e As EventArgs) Handles gridSuhrn.DoubleClick
        ' Hit-testing at the cursor limits the drill-down to double-clicks on a row or cell;
        ' headers and empty space are ignored.
        Dim aktualnePozicia As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = viewSuhrn.CalcHitInfo(
          gridSuhrn.PointToClient(Control.MousePosition))
        If aktualnePozicia.InRow OrElse aktualnePozicia.InRowCell Then btnDetail_Click(sender, e)
    End Sub

    Private Sub graf_MouseClick(sender As Object, e As MouseEventArgs) Handles graf.MouseClick
        Dim hitInfo As DevExpress.XtraCharts.ChartHitInfo = graf.CalcHitInfo(e.Location, True)
        ' The chart point's Tag holds the group key. A click off a point, or on a point without a
        ' Tag, does nothing.
        If hitInfo.SeriesPoint?.Tag IsNot Nothing Then ZobrazDetail({CStr(hitInfo.SeriesPoint.Tag)})
    End Sub

    Private Sub Krivky_EditValueChanged(sender As Object, e As EventArgs) _
    Handles cmbKrivka1.EditValueChanged, cmbKrivka2.EditValueChanged, cmbKrivka3.EditValueChanged
        ' While Inicializujem is set, setting the curve combos in code does not trigger chart
        ' redraws.
        If Not Inicializujem Then ZobrazGraf()
    End Sub

    Private Sub viewSuhrn_ColumnFilterChanged(sender As Object, e As EventArgs) _
    Handles viewSuhrn.ColumnFilterChanged, viewSuhrn.EndSorting
        ' The chart is redrawn after every column filter change and every completed sort, except
        ' during initialization.
        If Not Inicializujem Then ZobrazGraf()
    End Sub

    Private Sub checkMnozstvoAbsolutne_CheckedChanged(sender As Object, e As EventArgs) Handles _
    checkMnozstvoAbsolutne.CheckedChanged
        ' Exactly one of the two spinners is enabled, depending on whether the absolute-quantity
        ' box is checked.
        spinMnozstvo.Enabled = Not checkMnozstvoAbsolutne.Checked
        spinMnozstvoAbsolutne.Enabled = checkMnozstvoAbsolutne.Checked
    End Sub

End Class
End Namespace
