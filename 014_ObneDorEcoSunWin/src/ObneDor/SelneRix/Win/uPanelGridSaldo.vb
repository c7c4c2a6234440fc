' Extends the saldo grid panel with a picking mode and with service routines over all saldo
' records. When SaldoHelper is set, the post-init handler turns on RezimUltraModerne, highlights
' rows by the helper item's variable symbol and amount, applies the helper's filter and shows
' toolbar toggles captioned from that item. Both highlight methods write into
' GridView.FormatConditions, and the search highlight clears that collection, so it must run
' before the amount highlight. Each SERVIS_ routine walks every tSaldo in Uow, writes a note into
' ServisnaSprava on matching records, commits and refreshes the grid.
Option Explicit On

Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace Global.ObneDor.EcoSun.Win

    Partial Public Class uPanelGridSaldo
        Inherits uPanelGrid
        Implements iFiscalSelneRixForm




        ''' <summary>
        ''' Zvyrazni hladanu polozku
        ''' </summary>
        ''' <param name="Vyhladat">hladany text</param>
        Public Sub ZvyraznitHladaniePouzitePolozky(Vyhladat As String)

            ' The guard only passes in picking mode; the post-init handler sets RezimUltraModerne
            ' to True before calling this, so swapping those two steps would turn the call into a
            ' no-op.
            If Not RezimUltraModerne Then Return


            'Povoli indexovanie riadku
            GridControl.ForceInitialize()


            'Vymazanie predchadzajucej zvyraznenej bunky
            GridView.ApplyFindFilter(String.Empty)

            ' Filter
            GridView.FormatConditions.Clear()

            ' The expression targets the first visible column, so both a non-empty search text and
            ' at least one visible column are required; otherwise only the existing rows stay in
            ' view.
            If Not String.IsNullOrEmpty(Vyhladat) And GridView.VisibleColumns.Count > 0 Then

                Dim scFormatRow As StyleFormatCondition

                scFormatRow = New StyleFormatCondition()
                scFormatRow.ApplyToRow = True
                scFormatRow.Appearance.ForeColor = Color.Green
                scFormatRow.Appearance.Options.UseForeColor = True
                scFormatRow.Condition = FormatConditionEnum.Expression
                ' With the first visible field "VS" and Vyhladat "2023", the expression becomes
                ' StartsWith([VS], '2023'), so whole rows whose value begins with that text turn
                ' green.
                scFormatRow.Expression = $"StartsWith([{GridView.VisibleColumns(0).FieldName}], '{Vyhladat}')"

                GridView.FormatConditions.Add(scFormatRow)

                ' Selection is cleared first so that the incremental search below leaves focus on
                ' the matching row only.
                GridView.ClearSelection()

                GridView.StartIncrementalSearch(Vyhladat)

            End If


            ' Runs even when nothing was searched, so the focused row is always scrolled into
            ' view.
            GridView.MakeRowVisible(GridView.FocusedRowHandle)


        End Sub


        Private Sub uPanelGridSaldo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            ' The shared saldo date is set to today before NastavKDatumu runs, so that method sees
            ' the current date on every load.
            AplikaciaData.DatumSaldo = Now.Date
            NastavKDatumu()
        End Sub

        Private Sub uPanelGridSaldo_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu

            ' A non-null SaldoHelper selects the picking mode; without it only the "Aj v
            ' splatnosti" toggle setup below applies.
            If SaldoHelper IsNot Nothing Then
                Me.RezimUltraModerne = True

                '------------------------------------


                Me.InitPoradieStlpcovPodlaNastaveniaVyhladavania()


                'Zvyrazni na urovni filtracie rovnake VS
                Me.ZvyraznitHladaniePouzitePolozky(Me.SaldoHelper.DokladPol.VS)

                ' Added after the search highlight because that method clears FormatConditions;
                ' this always uses CiastkaAbs, even when the item has a currency.
                Me.ZvyraznitSumu(Me.SaldoHelper.DokladPol.CiastkaAbs)


                Me.VyberUhradene.UplatniCriteria(1) 'Neuhradene     

                ' The helper's filter is assigned as the grid's active criteria after the
                ' paid/unpaid choice is applied.
                Me.GridView.ActiveFilterCriteria = Me.SaldoHelper.Filter

                'Výber zoradenia
                Me.BarStaticItemVyber.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                '--------------------------------------------------
                Me.RepositoryItemCheckEditPV.Caption = Me.SaldoHelper.DokladPol.TypPlatby.ToString()
                ' The toggle for skipping the amount check is shown only when the Pu module is
                ' enabled.
                If Me.ADE.SpolocneAppData.Moduly.Pu Then Me.BarEditItemNekontrolovatSumu.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                ' An incoming payment limits the grid to Pohľadávky; any other payment type passes
                ' -1 cast to eTypNorritec.
                If Me.SaldoHelper.DokladPol.TypPlatby = eTypPlatbySaldo.Príjem Then
                    Me.VyberTypNorritec.UplatniCriteria(eTypNorritec.Pohľadávky)
                Else
                    Me.VyberTypNorritec.UplatniCriteria(CType(-1, eTypNorritec))
                End If

                ' The payment-type toggle is always shown and checked, and its caption comes from
                ' TypPlatby.
                Me.BarEditItemPV.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                Me.BarEditItemPV.EditValue = True


                ' The variable-symbol toggle appears, checked and captioned with the symbol, only
                ' when the helper item has a VS.
                If Not Me.SaldoHelper.DokladPol.VS.IsEmpty() Then
                    Me.RepositoryItemCheckEditVS.Caption = Me.SaldoHelper.DokladPol.VS
                    Me.BarEditItemVS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    Me.BarEditItemVS.EditValue = True
                End If


                ' A set currency selects the foreign-currency amount CiastkaCMAbs, otherwise
                ' CiastkaAbs is used; a zero amount leaves the toggle hidden. For 1234.5 the "n2"
                ' caption is "1,234.50" under an en-US culture.
                If Me.SaldoHelper.DokladPol.Mena IsNot Nothing Then
                    If Me.SaldoHelper.DokladPol.CiastkaCMAbs <> 0 Then
                        Me.RepositoryItemCheckEditCiastka.Caption = Me.SaldoHelper.DokladPol.CiastkaCMAbs.ToString("n2")
                        Me.BarEditItemCiastka.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        Me.BarEditItemCiastka.EditValue = True
                    End If
                Else
                    If Me.SaldoHelper.DokladPol.CiastkaAbs <> 0 Then
                        Me.RepositoryItemCheckEditCiastka.Caption = Me.SaldoHelper.DokladPol.CiastkaAbs.ToString("n2")
                        Me.BarEditItemCiastka.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        Me.BarEditItemCiastka.EditValue = True
                    End If
                End If

                ' The partner toggle is shown only when the item has an organization, captioned
                ' with its name.
                If Me.SaldoHelper.DokladPol.Organizacia IsNot Nothing Then
                    Me.RepositoryItemCheckEditOrg.Caption = Me.SaldoHelper.DokladPol.Organizacia.Nazov
                    Me.BarEditItemOrg.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    Me.BarEditItemOrg.EditValue = True
                End If

                '-------------------------------------------------------------

            Else

                ' Outside picking mode the same check item and bar item are reused for the "Aj v
                ' splatnosti" option, and only when VyberAjvSplat exists.
                If Me.VyberAjvSplat IsNot Nothing Then
                    Me.RepositoryItemCheckEditOrg.Caption = "Aj v splatnosti"
                    Me.BarEditItemOrg.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                End If

            End If


            ' The reminders button is hidden whenever the panel is hosted in a GridSaldoFD form,
            ' in either mode.
            If TypeOf Me.ParentForm Is GridSaldoFD Then
                Me.BarButtonItemUpomienky.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

        End Sub


        ''' <summary>
        ''' Zvyrazni rovnaku sumu z dokladu
        ''' </summary>
        ''' <param name="ciastka">ciastka saldokontnej polozky</param>
        Private Sub ZvyraznitSumu(ciastka As Decimal)

            Dim scFormatRow As StyleFormatCondition
            ' Filter

            scFormatRow = New StyleFormatCondition()
            ' Formatting is not applied to whole rows, unlike the green search highlight.
            scFormatRow.ApplyToRow = False
            scFormatRow.Appearance.FontStyleDelta = FontStyle.Bold
            scFormatRow.Appearance.Options.UseFont = True
            scFormatRow.Condition = FormatConditionEnum.Expression
            ' Invariant culture keeps a dot as the decimal separator in the expression; for
            ' 1234.50 it becomes [Predpis]=1234.50 whatever the user's locale is.
            scFormatRow.Expression = $"[{NameOf(EditSaldo.Predpis)}]={ciastka.ToString(Globalization.CultureInfo.InvariantCulture)}"

            GridView.FormatConditions.Add(scFormatRow)


        End Sub

        Private Sub BarButtonItemUpomienky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUpomienky.ItemClick
            ' After reminders are generated, the parent panel, if this grid is nested in one, is
            ' refreshed so its data reflects the change.
            Upomienky()
            If Me.ParentPanel IsNot Nothing Then
                Me.ParentPanel.RefreshGrid()
            End If
        End Sub

        Private Sub BarButtonItemFinstat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFinstat.ItemClick
            ' With no current record, the null-conditional passes Nothing as the organization.
            SpolFunES.UkazFinstat(Me.EditSaldo?.Organizacia)
        End Sub

        Private Sub BarButtonItemSaldoOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldoOrg.ItemClick
            SaldoOrganizacie()
        End Sub

        Private Sub BarButtonItemZobrazitOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitOrg.ItemClick
            SpolFunES.ZobrazPartnera(Me, Me.EditSaldo?.Organizacia)

        End Sub


        ''' <summary>
        ''' Saldo organizacie
        ''' </summary>
        Private Sub SaldoOrganizacie()

            ' Both extra arguments are empty strings.
            SpolFunES.SaldoOrganizacie(Me.EditSaldo?.Organizacia, String.Empty, String.Empty)

        End Sub

        Private Sub HotovostnaUhrada()

            ' Cash payment is delegated to the shared method on uPanelGridSaldoPol with this
            ' panel's application, current record, fiscal context and host form; the grid is
            ' refreshed afterwards.
            uPanelGridSaldoPol.HotovostnaUhradaCezSHOP(Me.oAplikaciaWin, Me.EditSaldo, Me.Fiscal, Me.FindForm())
            Me.RefreshGrid()

        End Sub

        Private Sub BarButtonItemDuplicityOznac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplicityOznac.ItemClick
            SERVIS_Duplicity()
        End Sub

        Private Sub BarButtonItemChybneCisloDokladuOznac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemChybneCisloDokladuOznac.ItemClick
            SERVIS_ChybneCislaDokladov()
        End Sub

        Private Sub BarButtonItemChybneCisloDokladuData_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemChybneCisloDokladuData.ItemClick
            SERVIS_ChybneCislaDokladov(True)
        End Sub

        Private Sub BarButtonItemOznacenieFAPFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOznacenieFAPFA.ItemClick
            SERVIS_OznacenieFAPFA()
        End Sub

        Private Sub BarButtonItemOznacitTerminal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOznacitTerminal.ItemClick
            SERVIS_OznacitTerminal()
        End Sub

        Private Sub BarButtonItemEditUprav_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEditUprav.ItemClick
            SERVIS_UpravitOznacenie()
        End Sub

        Private Sub BarButtonItemVymazOznac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVymazOznac.ItemClick
            SERVIS_VymazatOznacenie()
        End Sub

        Private Sub BarButtonItemKontrolaPlatidielVociUhradam_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaPlatidielVociUhradam.ItemClick
            SERVIS_KontrolaPlatidielVociUhradam()
        End Sub

        ''' <summary>
        ''' Two passes: the first finds source documents referenced by more than one saldo record,
        ''' the second marks all but the one the document itself links to.
        ''' </summary>
        Private Sub SERVIS_Duplicity()

            Dim qSal As IEnumerable(Of tSaldo) = From sal In New XPQuery(Of tSaldo)(Uow)
                                                 Select sal

            Dim OidSaldoZdroj As New List(Of Guid)
            Dim OidSaldoZdrojPom As Guid = Guid.Empty

            ' Sorting by OidZdroj puts records of the same source next to each other, so comparing
            ' with the previous value finds repeats; for sources A, A, A, B the second A adds A,
            ' and the Contains check stops the third from adding it again.
            For Each Sal As tSaldo In qSal.OrderBy(Function(x) x.OidZdroj)

                ' Deleted records and records without a source are skipped before the previous
                ' value is updated, so they never take part in a comparison.
                If Sal.IsDeleted Then Continue For

                If Sal.OidZdroj.Equals(Guid.Empty) Then Continue For
                If Sal.OidZdroj.Equals(OidSaldoZdrojPom) AndAlso Not OidSaldoZdroj.Contains(Sal.OidZdroj) Then
                    OidSaldoZdroj.Add(Sal.OidZdroj)
                End If

                OidSaldoZdrojPom = Sal.OidZdroj

            Next


            Dim PocetOznacenych As Integer

            For Each oidDokl As Guid In OidSaldoZdroj


                Dim PoleNorritecZdroj As New XPCollection(Of tSaldo)(Uow,
                                                            CriteriaOperator.Parse($"{NameOf(tSaldo.OidZdroj)} = ?", oidDokl))

                ' The per-source collection is reloaded, and a source is skipped unless it still
                ' returns at least two records.
                If PoleNorritecZdroj.Count < 2 Then Continue For

                Dim docSrc As tDokladVE

                For Each SalZdroj As tSaldo In PoleNorritecZdroj
                    ' Only issued invoices (tDokladVE) in the current Uow are looked up; records
                    ' whose source is not found as such a document are left unmarked.
                    docSrc = Uow.FindObjectByOid(Of tDokladVE)(SalZdroj.OidZdroj, False)
                    If docSrc Is Nothing Then Continue For

                    ' The document's own Saldo reference decides which record is kept; every other
                    ' record of that source is flagged Duplicita and set as manually entered.
                    If docSrc.Saldo IsNot Nothing AndAlso
                        Not docSrc.Saldo.Oid.Equals(SalZdroj.Oid) Then
                        SalZdroj.ServisnaSprava = "Duplicita"
                        SalZdroj.ManualneZadane = True
                        PocetOznacenych += 1
                    End If

                Next


            Next

            ' The commit and refresh happen even when nothing was marked; only the message depends
            ' on the count.
            Uow.CommitChanges()
            Me.RefreshGrid()

            If PocetOznacenych > 0 Then
                Info.Oznam($"V {NameOf(tSaldo)} bolo označených {PocetOznacenych} záznamov.",
                           $"Stĺpec: {NameOf(tSaldo.ServisnaSprava)} = ""Duplicita""")
            Else
                Info.Oznam($"V {NameOf(tSaldo)} neboli nájdené žiadne duplicity.")
            End If

        End Sub

        ''' <summary>
        ''' pOpravitData False only records the mismatch; True also rewrites the document number and
        ''' variable symbol.
        ''' </summary>
        Private Sub SERVIS_ChybneCislaDokladov(Optional pOpravitData As Boolean = False)


            Dim docSrc As tDoklad
            Dim TypDoklady As Type
            Dim PocetOznacenych As Integer
            Dim noveCisloDokl As Long

            Dim dimUowSaldo As New Dictionary(Of String, UnitOfWorkSelneRix)

            Dim SalQuery As IEnumerable(Of tSaldo) = From sal In New XPQuery(Of tSaldo)(Uow)
                                                     Select sal

            Dim PocetSaldo As Integer = SalQuery.Count
            Dim IndexSaldo As Integer

            Dim NazovSlpcaCisloDokl As String


            For Each Sal As tSaldo In SalQuery

                IndexSaldo += 1
                ' Progress is the share of records visited; record 50 of 200 shows "25.00%". With
                ' no records the loop body never runs, so the division is not reached.
                Info.Wait($"{(IndexSaldo / PocetSaldo * 100).ToString("n2")}%")

                If Sal.IsDeleted Then Continue For

                If Sal.OidZdroj.Equals(Guid.Empty) Then Continue For

                ' The agenda chooses both the document class and the property holding its number;
                ' any agenda other than these four is skipped.
                Select Case Sal.Agenda
                    Case eSaldoAgenda.FaktúryVystavené
                        TypDoklady = GetType(tDokladVE)
                        NazovSlpcaCisloDokl = NameOf(tDokladVE.CisloFa)

                    Case eSaldoAgenda.FaktúryPrijaté
                        TypDoklady = GetType(tDokladPE)
                        NazovSlpcaCisloDokl = NameOf(tDokladPE.CisloFa)

                    Case eSaldoAgenda.PredfaktúryVystavené
                        TypDoklady = GetType(tDokladODPFV)
                        NazovSlpcaCisloDokl = NameOf(tDokladODPFV.CisloPF)

                    Case eSaldoAgenda.PredfaktúryPrijaté
                        TypDoklady = GetType(tDokladOVPFD)
                        NazovSlpcaCisloDokl = NameOf(tDokladOVPFD.CisloPF)

                    Case Else
                        TypDoklady = Nothing
                        NazovSlpcaCisloDokl = String.Empty

                End Select

                If TypDoklady Is Nothing Then Continue For

                ' One unit of work per source year is created on first use and reused from the
                ' dictionary, because the source documents are looked up by year.
                If Not dimUowSaldo.ContainsKey(Sal.RokZdroja) Then
                    dimUowSaldo.Add(Sal.RokZdroja,
                                    DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(oAplikaciaData, Sal.RokZdroja, eAplikaciaTyp.Win, "1"))

                End If


                docSrc = CType(dimUowSaldo(Sal.RokZdroja).FindObject(TypDoklady, CriteriaOperator.Parse("Oid = ?", Sal.OidZdroj)), tDoklad)

                If docSrc Is Nothing Then Continue For

                ' The number is read by property name and converted to Int64 so it can be compared
                ' with CisloDokladu.
                noveCisloDokl = Convert.ToInt64(docSrc.GetMemberValue(NazovSlpcaCisloDokl))


                ' Records already matching the document, or without an organization, are not
                ' touched.
                If Sal.CisloDokladu = noveCisloDokl OrElse
                    Sal.Organizacia Is Nothing Then Continue For


                ' Only records whose organization matches the document's are flagged; for 105
                ' against 1005 the note reads CisloDokladu: "105" -> "1005".
                If Sal.Organizacia.Oid.Equals(docSrc.Organizacia.Oid) Then
                    Sal.ServisnaSprava = $"CisloDokladu: ""{Sal.CisloDokladu}"" -> ""{noveCisloDokl}"""
                    If pOpravitData Then
                        Sal.CisloDokladu = noveCisloDokl
                        Sal.VarSymbol = noveCisloDokl.ToString
                    End If

                    PocetOznacenych += 1
                End If

            Next

            Info.WaitClear()

            ' Unlike the duplicate check, changes are committed only when at least one record was
            ' flagged.
            If PocetOznacenych > 0 Then

                Uow.CommitChanges()
                Me.RefreshGrid()

                Info.Oznam($"V {NameOf(tSaldo)} bolo {If(pOpravitData, "opravených", "označených")} {PocetOznacenych} záznamov.",
                           $"Stĺpec: {NameOf(tSaldo.ServisnaSprava)} = ""CisloDokladu""")
            Else
                Info.Oznam($"V {NameOf(tSaldo)} neboli nájdené žiadne chybné čísla dokladov.")
            End If


        End Sub


        Private Sub SERVIS_OznacenieFAPFA()


            Dim docSrc As tDoklad
            Dim TypDoklady As Type
            Dim PocetOznacenych As Integer


            Dim dimUowSaldo As New Dictionary(Of String, UnitOfWorkSelneRix)

            Dim SalQuery As IEnumerable(Of tSaldo) = From sal In New XPQuery(Of tSaldo)(Uow)
                                                     Select sal

            Dim PocetSaldo As Integer = SalQuery.Count
            Dim IndexSaldo As Integer

            Dim NazovSlpca As String

            For Each Sal As tSaldo In SalQuery

                IndexSaldo += 1
                Info.Wait($"{(IndexSaldo / PocetSaldo * 100).ToString("n2")}%")

                If Sal.IsDeleted Then Continue For

                If Sal.OidZdroj.Equals(Guid.Empty) Then Continue For

                ' Same traversal as the number check, but the property read is the FA or PF flag
                ' of the source document.
                Select Case Sal.Agenda
                    Case eSaldoAgenda.FaktúryVystavené
                        TypDoklady = GetType(tDokladVE)
                        NazovSlpca = NameOf(tDokladVE.FA)

                    Case eSaldoAgenda.FaktúryPrijaté
                        TypDoklady = GetType(tDokladPE)
                        NazovSlpca = NameOf(tDokladPE.FA)

                    Case eSaldoAgenda.PredfaktúryVystavené
                        TypDoklady = GetType(tDokladODPFV)
                        NazovSlpca = NameOf(tDokladODPFV.PF)

                    Case eSaldoAgenda.PredfaktúryPrijaté
                        TypDoklady = GetType(tDokladOVPFD)
                        NazovSlpca = NameOf(tDokladOVPFD.PF)

                    Case Else
                        TypDoklady = Nothing
                        NazovSlpca = String.Empty

                End Select

                If TypDoklady Is Nothing Then Continue For

                If Not dimUowSaldo.ContainsKey(Sal.RokZdroja) Then
                    dimUowSaldo.Add(Sal.RokZdroja,
                                    DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(oAplikaciaData, Sal.RokZdroja, eAplikaciaTyp.Win, "1"))

                End If

                docSrc = CType(dimUowSaldo(Sal.RokZdroja).FindObject(TypDoklady, CriteriaOperator.Parse("Oid = ?", Sal.OidZdroj)), tDoklad)

                If docSrc Is Nothing Then Continue For


                Dim JeFaPfa = Convert.ToBoolean(docSrc.GetMemberValue(NazovSlpca))

                ' TypDokladu is overwritten for every found document, marked or not, yet it is
                ' saved only by the commit below, which runs only when something was marked.
                Sal.TypDokladu = docSrc.Typ?.Kod


                ' A record is flagged when the document's flag is false and the record's
                ' organization matches the document's.
                If Not JeFaPfa AndAlso
                    Sal.Organizacia IsNot Nothing Then

                    If Sal.Organizacia.Oid.Equals(docSrc.Organizacia.Oid) Then

                        Sal.ServisnaSprava = "Nie je FA, PFA"
                        PocetOznacenych += 1

                    End If
                End If

            Next

            Info.WaitClear()

            If PocetOznacenych > 0 Then

                Uow.CommitChanges()
                Me.RefreshGrid()

                Info.Oznam($"V {NameOf(tSaldo)} bolo označených {PocetOznacenych} záznamov.",
                           $"Stĺpec: {NameOf(tSaldo.ServisnaSprava)} = ""Nie je FA, PFA""")
            Else
                Info.Oznam($"V {NameOf(tSaldo)} neboli nájdené žiadne chybné označenia FA, PFA.")
            End If

        End Sub


        Private Sub SERVIS_OznacitTerminal()

            Dim PocetSaldo As Integer
            Dim IndexSaldo As Integer
            Dim PocetOznacenych As Integer

            Dim qSal As IEnumerable(Of tSaldo) = From sal In New XPQuery(Of tSaldo)(Uow)
                                                 Select sal

            ' The organization tied to the terminal payment method is resolved first; when none
            ' exists the routine returns with no progress or message.
            Dim Organizacia = DataSpolfunSelneRix.VratOrganizaciuPodlaPlatidlaTerminal(Uow, False)
            If Organizacia Is Nothing Then Return

            PocetSaldo = qSal.Count

            For Each Sal As tSaldo In qSal

                IndexSaldo += 1
                Info.Wait($"{(IndexSaldo / PocetSaldo * 100).ToString("n2")}%")

                If Sal.IsDeleted Then Continue For

                ' A record counts as a terminal payment when its organization is that organization
                ' and its U value is empty.
                Dim JeTerminal = Sal.Organizacia IsNot Nothing AndAlso Sal.Organizacia.Oid.Equals(Organizacia.Oid) AndAlso Sal.U.IsEmpty

                If JeTerminal Then
                    Sal.ManualneZadane = True
                    Sal.ServisnaSprava = "Platobný terminál"
                    PocetOznacenych += 1
                End If

            Next

            Info.WaitClear()

            If PocetOznacenych > 0 Then

                Uow.CommitChanges()
                Me.RefreshGrid()

                Info.Oznam($"V {NameOf(tSaldo)} bolo označených {PocetOznacenych} záznamov.",
                           $"Stĺpec: {NameOf(tSaldo.ServisnaSprava)} = ""Platobný terminál""")
            Else
                Info.Oznam($"V {NameOf(tSaldo)} neboli nájdené žiadne záznamy pre platobný terminál.")
            End If

        End Sub

        ''' <summary>
        ''' Edits the note of the current record only; Nothing means no record is selected and
        ''' nothing happens.
        ''' </summary>
        Private Sub SERVIS_UpravitOznacenie()

            Dim Novy As String = String.Empty

            Dim tmpSaldo = Me.EditSaldo
            If tmpSaldo Is Nothing Then Return

            ' The prompt starts with the current note; only a confirmed dialog writes Novy back
            ' and commits through the record's own unit of work.
            If Info.ZadajText("Zmena", NameOf(tSaldo.ServisnaSprava), Novy, tmpSaldo.ServisnaSprava, False) Then
                tmpSaldo.ServisnaSprava = Novy
                tmpSaldo.Uow.CommitChanges()
                Me.RefreshGrid()
            End If

        End Sub

        Private Sub SERVIS_VymazatOznacenie()

            Dim pPocetVymazanych As String = String.Empty

            ' The helper clears ServisnaSprava across tSaldo; on success the grid is refreshed and
            ' pPocetVymazanych is shown as the message.
            If DataSpolfunSelneRix.VymazatStlpecServisnaSprava(Me.ADE, GetType(tSaldo), pPocetVymazanych) Then
                Me.RefreshGrid()
                Info.Oznam(pPocetVymazanych)
            End If

        End Sub

    End Class

End Namespace
