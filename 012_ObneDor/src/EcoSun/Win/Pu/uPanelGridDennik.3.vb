' Configures a journal grid panel and keeps its filter in step with the chosen period, account,
' cost centre (HS), agenda, posting state and currency. PoInit picks toolbar buttons and selection
' helpers by display mode and batch mode, then calls NacitajObdobiaFilter. NacitajObdobiaFilter
' builds criteria through NastavCriteriaPreDennik and pushes them into the data source through
' NastavCriteriaToolbarVyber. NacitajObdobia has to run first, because that filter code reads
' oParamObjekt and, in the journal view, oVyberObdobiePUHelper, which only NacitajObdobia assigns.
' Keyboard shortcuts and toolbar clicks open ledger, movement, partner and overview dialogs for
' the focused row. Row styles mark the focused row's document and documents whose difference
' exceeds 0.01.
Option Strict Off

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu

    Partial Public Class uPanelGridDennik
        Inherits uPanelGrid

        ''' <summary>
        ''' The branches are exclusive and the first match wins. The control batch and the validated
        ''' generated batch become read-only views: posting and generation buttons are hidden, and
        ''' new and delete are disabled. The final branch covers ordinary journals and movement
        ''' views. Flags are set before MyBase.PoInit, and the bulk-change button is set after it,
        ''' so that visibility is the last assignment made here.
        ''' </summary>
        Public Overrides Sub PoInit()
            ' Developer mode adds the merge and DBF export buttons.
            If Systemove.VyvojarskyMod Then
                BarButtonItemZlucit.Visibility = BarItemVisibility.Always
                BarButtonItemExportDBF.Visibility = BarItemVisibility.Always
            End If
            ' In the account-movement view these two buttons are hidden, and ZobrazHlavnuKnihu and
            ' DajPohybyNaUcte also exit early in that mode.
            If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                BarButtonItemHlavnaKniha.Visibility = BarItemVisibility.Never
                BarButtonItemPohNaUcte.Visibility = BarItemVisibility.Never
            End If
            ' Runs before the mode branches. The title it builds is overwritten in the
            ' control-batch and direct-to-journal branches. The VyberObdobia check inside it sees
            ' whatever value the field holds before the helpers below are created.
            NacitajObdobiaFilter()

            If RezimDennika = eRezimDennika.KontrolnaDavka Then
                BarButtonGenerHK.Visibility = BarItemVisibility.Never
                BarButtonZauctovanie.Visibility = BarItemVisibility.Never
                BarButtonZrusitZauctovanie.Visibility = BarItemVisibility.Never
                BarButtonZrusGenDavku.Visibility = BarItemVisibility.Never
                NovyDisabled = True
                VymazDisabled = True
                NadpisGridu = "Kontrolná účtovná dávka"
                BarVyber.Visible = False
            ElseIf RezimDennika = eRezimDennika.VygenerovanaDavka AndAlso FunkcieNaUPanelGrideVisibility AndAlso Not CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.GenerovatDavkuBezValidacie Then
                BarButtonGenerHK.Visibility = BarItemVisibility.Never
                BarButtonZauctovanie.Visibility = BarItemVisibility.Never
                BarButtonZrusGenDavku.Visibility = BarItemVisibility.Never
                NovyDisabled = True
                VymazDisabled = True
                BarVyber.Visible = False
                BarButtonZrusitZauctovanie.Visibility = BarItemVisibility.Never
            ElseIf RezimDennika = eRezimDennika.VygenerovanaDavka AndAlso GenDavPriamoDoDennika Then
                BarButtonZauctovanie.Visibility = BarItemVisibility.Never
                NovyDisabled = True
                VymazDisabled = True
                BarVyber.Visible = False
                NadpisGridu = "Účtovná dávka v denníku"
            Else
                ' A batch can be posted but not un-posted from here. A plain journal can only have
                ' posting cancelled.
                If Davka Then
                    BarButtonZrusitZauctovanie.Visibility = BarItemVisibility.Never
                Else
                    BarButtonZauctovanie.Visibility = BarItemVisibility.Never
                    BarButtonZrusGenDavku.Visibility = BarItemVisibility.Never
                End If
                If JeVysledokGenerovania Then
                    BarVyber.Visible = False
                Else
                    ' The selection helpers exist only in this branch. Elsewhere VyberObdobia
                    ' stays as it was, and NastavCriteriaToolbarVyber then applies
                    ' CriteriaObdobieDialogu itself.
                    If typZobrazenieDennika <> eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                        VyberUzivatela = New VyberUzivatelHelper(Me, BarEditItemUzivatel)
                        VyberObdobia = New VyberObdobieHelper(Me, BarEditItemObdobie)
                        VyberAgendy = New VyberAgendaHelper(Me, BarEditItemAgenda)
                        VyberModulu = New VyberModulHelper(Me, BarEditItemModul)
                        VyberDruhuDokladu = New VyberDruhDokladuHelper(Me, BarEditItemDruhDok)
                    Else
                        ' For account 311000 with HS 5 the title reads "Prehľad účtu 311000, HS 5
                        ' , obdobie " followed by the range text. Without an HS, the HS part is
                        ' omitted.
                        Dim znackaUctu As String = String.Format("Prehľad účtu {0}", Ucet.Ucet)
                        Dim udajHs As String = String.Empty
                        If HS IsNot Nothing Then
                            udajHs = String.Format(", HS {0} ", HS.Cislo)
                        End If
                        NastavBarNadpis(znackaUctu + udajHs + ", obdobie " + oParamObjekt.dajRozsahObdobi())
                        BarVyber.Visible = False
                    End If
                End If
            End If

            MyBase.PoInit()
            BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        End Sub

        ''' <summary>
        ''' Opens the bulk-change dialog modally for this panel and disposes it after it closes.
        ''' </summary>
        Public Overrides Sub HromadnaZmena()
            Dim dlg As HromadnaZmenaData = New HromadnaZmenaData(Me)
            dlg.ShowDialog()
            dlg.Dispose()
        End Sub

        Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        End Sub

        Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
            If typZobrazenieDennika = 3 Then
            End If
        End Sub

        ''' <summary>
        ''' Handles three groups: Alt without Ctrl (Shift is not checked), plain keys, and
        ''' Ctrl-only. Each action runs only while its toolbar button is visible, so hiding a button
        ''' in PoInit also disables its shortcut.
        ''' </summary>
        Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
            If ((Not e.Control) And (e.Alt)) Then
                Select Case e.KeyCode
                    Case Keys.O ' obrat za skupinu účtu
                        If BarButtonItemObrZaSkupUctuHK.Visibility = BarItemVisibility.Always Then
                            DajInfoHlavnaKniha(2)
                        End If
                    Case Keys.G
                        If BarButtonGenerHK.Visibility = BarItemVisibility.Always Then
                            GenerujHK()
                        End If
                End Select
            ElseIf (Not e.Control) AndAlso (Not e.Alt) AndAlso (Not e.Shift) Then
                Select Case e.KeyCode
                    Case Keys.F3
                        If BarButtonPrehady.Visibility = BarItemVisibility.Always Then
                            DajInfoDennika(4)
                        End If
                    Case Keys.V
                    Case Keys.H 'ZobrazHlavnuKnihu
                        If BarButtonItemHlavnaKniha.Visibility = BarItemVisibility.Always Then
                            ZobrazHlavnuKnihu()
                        End If
                    ' Escape closes the hosting form only in the account-movement view.
                    Case Keys.Escape ' close form
                        If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                            ParentForm.Close()
                        End If

                    Case Keys.O 'ZobrazObratyNaUcte
                        If BarButtonObratNaUcetHS.Visibility = BarItemVisibility.Always Then
                            DajInfoHlavnaKniha(eRezimHlavnejKnihyPrehlady.ObratyNaUctoch)
                        End If
                    Case Keys.P
                        If BarButtonUdajoObchPartn.Visibility = BarItemVisibility.Always Then
                            DajInfoDennika(eRezimUdajovDennika.ObchodnyPartner)
                        End If
                    Case Keys.U 'Default účty
                        If BarButtonItemDefAnalUcet.Visibility = BarItemVisibility.Always Then
                            DajInfoDennika(eRezimUdajovDennika.DefaultyUctov)
                        End If
                End Select

            ElseIf (e.Control) AndAlso (Not e.Alt) AndAlso (Not e.Shift) Then
                Select Case e.KeyCode
                    ' Ctrl+Enter opens movements on the focused row's account.
                    Case Keys.Return 'Zobrazenie pohybov na účte.
                        If BarButtonItemPohNaUcte.Visibility = BarItemVisibility.Always Then
                            DajPohybyNaUcte()
                        End If
                        Exit Sub
                End Select

            End If
        End Sub

        ''' <summary>
        ''' Recalculates the general ledger only after the user confirms. Both date arguments are
        ''' Date.MinValue.
        ''' </summary>
        Private Sub GenerujHK()
            If Info.Yn("Prepočítať hlavnú knihu?") Then MostikWinPuDll.GenerujHK(oAplikaciaWin.AplikaciaData, Date.MinValue, Date.MinValue, False)
        End Sub

        ''' <summary>
        ''' Stores the application objects and period parameters that the filter code reads later.
        ''' Only the journal view, when it is not a generation result, loads stored period settings
        ''' under the key "Obdobie_PU_Dennik". If those settings ask for the dialog on entry and the
        ''' window list is not being restored, the period dialog opens with lzvonka True, so no grid
        ''' refresh follows. Otherwise NastavParametreObdobia is called without any dialog.
        ''' </summary>
        Public Sub NacitajObdobia(ByVal lform As bXtraForm, ByVal lParamObjekt As ParametreObdobiaPreUow)
            oAplikaciaData = lform.AplikaciaData
            oAplikaciaWin = lform.AplikaciaWin
            oParamObjekt = lParamObjekt
            If typZobrazenieDennika = eTypZobrazenieDennika.Dennik AndAlso Not JeVysledokGenerovania Then
                oVyberObdobiePUHelper = New VyberObdobiePUHelper(lform, lParamObjekt, "Obdobie_PU_Dennik")
                oVyberObdobiePUHelper.Nacitaj()
                oVyberObdobiePUHelper.dispose()
                If oVyberObdobiePUHelper.otObdobiePU.ZobrazFormPriVstupe Then
                    If Not AplikaciaWin.StartZoznamuOkien Then
                        ZmenaObdobia(True)
                    Else
                        oVyberObdobiePUHelper.NastavParametreObdobia()
                    End If
                Else
                    oVyberObdobiePUHelper.NastavParametreObdobia()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Releases the period helper when the panel is disposed. Clearing the field makes a later
        ''' call skip it.
        ''' </summary>
        Private Sub uPanelGridHlavnaKniha_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
            If oVyberObdobiePUHelper IsNot Nothing Then
                oVyberObdobiePUHelper.dispose()
                oVyberObdobiePUHelper = Nothing
            End If
        End Sub


        ''' <summary>
        ''' A batch drops period and selection criteria, so only fixed, toolbar and category
        ''' criteria filter it. The UI callback then receives the rebuilt title.
        ''' </summary>
        Private Sub NacitajObdobiaFilter()
            If Not Davka Then
                NastavCriteriaPreDennik()
            Else
                CriteriaObdobieDialogu = Nothing
                CriteriaVyberDialogu = Nothing
            End If

            NastavCriteriaToolbarVyber()
            If FuncAktualizujUI IsNot Nothing Then
                FuncAktualizujUI.Invoke(NadpisGridu)
            End If
        End Sub

        ''' <summary>
        ''' Joins fixed criteria, dialog selection, the period (only when no period toolbar helper
        ''' exists), each toolbar element's criteria and the category criteria with AND. The result
        ''' goes to whichever data source kind is bound.
        ''' </summary>
        Public Overrides Sub NastavCriteriaToolbarVyber()

            CriteriaSpojene = CriteriaOperator.And(FixCriteria, CriteriaVyberDialogu)
            If VyberObdobia Is Nothing Then
                CriteriaSpojene = CriteriaOperator.And(CriteriaSpojene, CriteriaObdobieDialogu)
            End If

            For Each prvok As ToolbarHelper In ToolbarVyberPrvky
                CriteriaSpojene = GroupOperator.Combine(GroupOperatorType.And, CriteriaSpojene, prvok.CriteriaVyber)
            Next

            If ObjektKategorieHelper IsNot Nothing Then
                CriteriaSpojene = CriteriaOperator.And(CriteriaSpojene, ObjektKategorieHelper.Criteria)
            End If


            ' A server-mode source takes the result as FixedFilterCriteria, and an XPO collection
            ' takes it as Filter.
            If TypeOf DataSource Is XPServerCollectionSourceSun Then
                CType(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria = CriteriaSpojene
            ElseIf TypeOf DataSource Is XPBaseCollection Then
                CType(DataSource, XPBaseCollection).Filter = CriteriaSpojene
            End If

            ' For LINQ sources the where clause is replaced. DataSource is then set to Nothing
            ' before being reassigned, so the grid binds again to the updated query instead of
            ' treating it as the same source.
            If IsLinqDatasource Then
                QueryHelper.SetWhere(CriteriaSpojene)
                GridControl.DataSource = Nothing
                GridControl.DataSource = LinqIFSource
            End If

            ObnovStatusBar()
        End Sub

        ''' <summary>
        ''' Rebuilds the title and both dialog criteria from scratch on each call. It needs
        ''' oParamObjekt, which is dereferenced for the title even outside the two views handled
        ''' here.
        ''' </summary>
        Private Sub NastavCriteriaPreDennik()
            NadpisGridu = String.Empty
            CriteriaObdobieDialogu = Nothing
            CriteriaVyberDialogu = Nothing
            Dim criteria As CriteriaOperator = Nothing
            If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Or typZobrazenieDennika = eTypZobrazenieDennika.Dennik Then
                If oParamObjekt IsNot Nothing Then
                    ' The period criterion includes both ends when ObdobieOd is before ObdobieDo
                    ' and uses equality when they match. If ObdobieOd is after ObdobieDo, criteria
                    ' stays Nothing and no period filter applies.
                    If oParamObjekt.ObdobieOd < oParamObjekt.ObdobieDo Then
                        criteria = CriteriaOperator.Parse(String.Format("{0} >= ?  and  {1} <= ?  ", "ObdobieMesiac", "ObdobieMesiac"), oParamObjekt.ObdobieOd, oParamObjekt.ObdobieDo)
                    ElseIf oParamObjekt.ObdobieOd = oParamObjekt.ObdobieDo Then
                        criteria = CriteriaOperator.Parse(String.Format("{0} = ?  ", "ObdobieMesiac"), oParamObjekt.ObdobieOd)
                    End If
                    CriteriaObdobieDialogu = criteria
                End If
            End If
            NadpisGridu = NadpisGridu + "Obdobie: " + oParamObjekt.dajRozsahObdobi()
            ' The movement view filters by account Oid. When the global setting tracks the ledger
            ' by HS and the account tracks HS, it also restricts to the given HS, or to rows
            ' without any HS when none is given.
            If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                If Ucet IsNot Nothing Then
                    criteria = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "Ucet"), Ucet.Oid)
                    CriteriaVyberDialogu = CriteriaOperator.And(CriteriaVyberDialogu, criteria)
                    If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.SledovatHkPoHs And Ucet.SledovatHS Then
                        If HS IsNot Nothing Then
                            criteria = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "HS"), HS.Oid)
                        Else
                            criteria = CriteriaOperator.Parse(String.Format("isnull({0})", "HS"))
                        End If
                    End If
                    CriteriaVyberDialogu = CriteriaOperator.And(CriteriaVyberDialogu, criteria)
                    NadpisGridu &= "Pohyby na účte: " & Ucet.Ucet
                End If
                If HS IsNot Nothing Then
                    NadpisGridu &= " HS: " & HS.Cislo
                End If
            ElseIf typZobrazenieDennika = eTypZobrazenieDennika.Dennik Then
                If oVyberObdobiePUHelper.otObdobiePU.ZobrazitLenVybranuAgendu Then
                    criteria = CriteriaOperator.Parse("Agenda = ? ", oVyberObdobiePUHelper.otObdobiePU.VybranaAgenda)
                    CriteriaVyberDialogu = CriteriaOperator.And(CriteriaVyberDialogu, criteria)
                    NadpisGridu &= " Agenda: " & oVyberObdobiePUHelper.otObdobiePU.VybranaAgenda.ToString
                End If
                If oVyberObdobiePUHelper.otObdobiePU.RozsahDokladov = tObdobiePU.eRozsahDokladov.LenZauctovane Then
                    criteria = CriteriaOperator.Parse("DennikDoklad.Zauctovane = ? ", True)
                    CriteriaVyberDialogu = CriteriaOperator.And(CriteriaVyberDialogu, criteria)
                    NadpisGridu &= " Len zaúčtované"
                Else
                    NadpisGridu &= " Všetky doklady"
                End If
                Dim menaPodlaObdobia As Boolean = oVyberObdobiePUHelper.otObdobiePU.ZobrazitLenVybranuMenu
                ' The currency filter needs the flag set, a non-empty Oid and a currency object
                ' found in the unit of work. If any of these is missing, neither the filter nor
                ' the title part is added.
                If menaPodlaObdobia And Not Guid.Empty.Equals(oVyberObdobiePUHelper.otObdobiePU.VybranaMenaOid) Then
                    Dim mena As tMena = Uow.GetObjectByKey(Of tMena)(oVyberObdobiePUHelper.otObdobiePU.VybranaMenaOid)
                    If mena IsNot Nothing Then
                        criteria = CriteriaOperator.Parse(String.Format("{0}.Oid = ? ", "Mena"), oVyberObdobiePUHelper.otObdobiePU.VybranaMenaOid)
                        CriteriaVyberDialogu = CriteriaOperator.And(CriteriaVyberDialogu, criteria)
                        NadpisGridu &= " Mena: " & mena.KodMeny
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' In the movement view the filter is rebuilt only when the dialog returns OK. In the
        ''' journal view, after the dialog closes with any result, parameters are reapplied, the
        ''' period toolbar range is synced and the filter is rebuilt. The grid is refreshed only
        ''' when lzvonka is False.
        ''' </summary>
        Public Sub ZmenaObdobia(ByVal lzvonka As Boolean)
            If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                Dim dlg = New PUVyberObdobia(oAplikaciaWin, oParamObjekt, "Výber obdobia pohybov", eRezimVyberuObdobia.KontrolaUzavierky)
                dlg.ShowDialog()
                If dlg.DialogResult = DialogResult.OK Then
                    NacitajObdobiaFilter()
                End If
                dlg.Dispose()
            ElseIf typZobrazenieDennika = eTypZobrazenieDennika.Dennik Then
                If oVyberObdobiePUHelper IsNot Nothing Then
                    Dim dlg As HlavnaKnihaDennikVyberObdobia = New HlavnaKnihaDennikVyberObdobia(oAplikaciaWin, oVyberObdobiePUHelper, "Denník", eRezimVyberuObdobia.Dennik)
                    dlg.ShowDialog()

                    oVyberObdobiePUHelper.NastavParametreObdobia()
                    If VyberObdobia IsNot Nothing Then
                        VyberObdobia.NastavRozsah(oParamObjekt.ObdobieOd, oParamObjekt.ObdobieDo)
                    End If
                    NacitajObdobiaFilter()
                    If Not lzvonka Then
                        RefreshGrid()
                    End If
                    dlg.Dispose()
                End If
            End If
        End Sub


        ''' <summary>
        ''' Toolbar entry point for the period dialog; passing False makes ZmenaObdobia refresh the
        ''' grid.
        ''' </summary>
        Private Sub BarButtonVyberObdobiaDenn_ItemClick(sender As Object, e As ItemClickEventArgs)
            ZmenaObdobia(False)
        End Sub

        ''' <summary>
        ''' Clears every format condition and adds two row rules: coloured text for lines of the
        ''' currently focused document, and a MistyRose background for documents out of balance.
        ''' ZmenFarbuAktualnehoDokladu runs right after the first rule is created, so the rule
        ''' matches the current document from the start.
        ''' </summary>
        Public Overrides Sub SetRowStyle()

            GridView.FormatConditions.Clear()

            styleConditionAktivny = New bStyleFormatConditionStatic()
            ZmenFarbuAktualnehoDokladu()
            styleConditionAktivny.Condition = FormatConditionEnum.Expression
            If TmavePozadie Then
                ' On dark backgrounds a lighter blue, RGB 138,138,255, replaces plain blue to keep
                ' the text readable.
                styleConditionAktivny.Appearance.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(255, Byte), Integer))
            Else
                styleConditionAktivny.Appearance.ForeColor = Color.Blue
            End If
            styleConditionAktivny.Appearance.Options.UseForeColor = True
            styleConditionAktivny.ApplyToRow = True
            AddFormatCondition(styleConditionAktivny)

            Dim styleChybnyRozpor As New bStyleFormatConditionStatic()
            ' The criterion is parsed and turned back into text because the condition takes an
            ' expression string. A difference of -0.02 gives Abs 0.02, so the row is highlighted,
            ' while 0.01 is not.
            styleChybnyRozpor.Expression = CriteriaOperator.Parse("Abs(DennikDoklad.Rozdiel) > 0.01").ToString
            styleChybnyRozpor.Condition = FormatConditionEnum.Expression
            styleChybnyRozpor.Appearance.BackColor = Color.MistyRose
            styleChybnyRozpor.Appearance.Options.UseBackColor = True
            styleChybnyRozpor.ApplyToRow = True
            AddFormatCondition(styleChybnyRozpor)

            MyBase.SetRowStyle()

        End Sub

        ''' <summary>
        ''' Points the focused-document rule at the Oid of vezobnyDoklad. Before SetRowStyle has
        ''' created the rule, nothing happens.
        ''' </summary>
        Public Sub ZmenFarbuAktualnehoDokladu()
            If styleConditionAktivny IsNot Nothing Then
                styleConditionAktivny.Expression = CriteriaOperator.Parse("DennikDoklad.Oid = ?", vezobnyDoklad?.Oid).ToString
            End If
        End Sub

        ''' <summary>
        ''' Acts only on data rows, where the row handle is zero or more. If the focused line has no
        ''' document, the previous document stays marked. The rule is rewritten only when the
        ''' document changes, so moving between lines of one document does not rebuild it.
        ''' </summary>
        Private Sub gv_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gv.FocusedRowChanged
            If (e.FocusedRowHandle >= 0) Then
                Dim staryDoklad = vezobnyDoklad
                If EditDennik?.DennikDoklad IsNot Nothing Then
                    vezobnyDoklad = EditDennik.DennikDoklad
                End If
                If staryDoklad IsNot vezobnyDoklad Then
                    ZmenFarbuAktualnehoDokladu()
                    staryDoklad = vezobnyDoklad
                End If
            End If
        End Sub

        ''' <summary>
        ''' Turnover modes mark the dialog as a general-ledger view, and only the group mode passes
        ''' the line's HS. It needs EditDennik.Ucet, which is dereferenced without a check.
        ''' </summary>
        Private Sub DajInfoHlavnaKniha(lco As Integer)
            If EditDennik IsNot Nothing Then
                Dim dlg As New FormHlavnaKnihaPrehlady(oAplikaciaWin)
                If lco = eRezimHlavnejKnihyPrehlady.ObratyNaUctoch Or lco = eRezimHlavnejKnihyPrehlady.ObratyVeSkupine Then dlg.JeHlavnaKniha = True

                Dim hsUctu As tHS = Nothing
                If lco = eRezimHlavnejKnihyPrehlady.ObratyVeSkupine Then hsUctu = EditDennik.HS
                dlg.UkazPrehladyKarty(lco, oParamObjekt, EditDennik.Ucet.Ucet, hsUctu, Nothing, Nothing)
                dlg.ShowDialog()
                dlg.Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Opens the ledger modally for the focused line's account and HS, sized to the parent
        ''' form's width.
        ''' </summary>
        Private Sub ZobrazHlavnuKnihu()
            If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                Exit Sub
            End If
            If EditDennik IsNot Nothing Then
                Dim dlg As GridHlavnaKniha = New GridHlavnaKniha(oAplikaciaWin, EditDennik.Ucet, EditDennik.HS, oParamObjekt, ParentForm.Width)
                dlg.ShowDialog()
                dlg.Dispose()
            End If
        End Sub


        ''' <summary>
        ''' Partner, account and synthetic-account modes open an edit form without blocking, through
        ''' Show. Missing data gives a warning instead. Overview mode opens a modal dialog with the
        ''' current combined criteria and title, plus the data source when this is a control batch.
        ''' </summary>
        Private Sub DajInfoDennika(lcoo As Integer)
            If EditDennik IsNot Nothing Then
                Dim dlgObjekt As _frmEditDetail = Nothing
                If lcoo = eRezimUdajovDennika.ObchodnyPartner Then
                    If EditDennik.Organizacia IsNot Nothing Then
                        dlgObjekt = OtvorEditFormZLinku(EditDennik.Organizacia)
                    Else
                        Info.Vystraha("Tento záznam neobsahuje údaj o organizácii.")
                    End If
                ElseIf lcoo = eRezimUdajovDennika.DefaultyUctov Then
                    If EditDennik.Ucet IsNot Nothing Then
                        dlgObjekt = OtvorEditFormZLinku(EditDennik.Ucet)
                    Else
                        Info.Vystraha("Tento záznam neobsahuje údaj o účte.")
                    End If
                ElseIf lcoo = eRezimUdajovDennika.SyntetickyUcet Then
                    If EditDennik.Ucet IsNot Nothing AndAlso EditDennik.Ucet.Syntetika IsNot Nothing Then
                        dlgObjekt = OtvorEditFormZLinku(EditDennik.Ucet.Syntetika)
                    Else
                        Info.Vystraha("Tento záznam neobsahuje údaj o účte.")
                    End If
                ElseIf lcoo = eRezimUdajovDennika.Prehady Then
                    If EditDennik.Ucet Is Nothing Then
                        Info.Vystraha("Tento záznam neobsahuje údaj o účte.")
                    End If
                    Dim dlg As New FormHlavnaKnihaPrehlady(oAplikaciaWin)
                    dlg.UkazPrehladyKarty(-1, oParamObjekt, EditDennik.Ucet?.Ucet, EditDennik.HS, CriteriaSpojene, NadpisGridu)
                    If RezimDennika = eRezimDennika.KontrolnaDavka Then dlg.KolekciaDavka = DataSource
                    dlg.ShowDialog()
                    dlg.Dispose()
                End If

                If dlgObjekt IsNot Nothing Then
                    dlgObjekt.Show()
                    dlgObjekt = Nothing
                End If
            End If
        End Sub


        ''' <summary>
        ''' Works on a copy of the period parameters, so the range picked in the dialog does not
        ''' change this panel's oParamObjekt. The movement grid opens only on OK.
        ''' </summary>
        Private Sub DajPohybyNaUcte()
            If typZobrazenieDennika = eTypZobrazenieDennika.HlavnaKnihaPohyby Then
                Exit Sub
            End If
            If EditDennik IsNot Nothing Then
                Dim lparamObjekt As New ParametreObdobiaPreUow(oParamObjekt.ObdobieOd, oParamObjekt.ObdobieDo)

                Dim dlgrozsah As New PUVyberObdobia(oAplikaciaWin, lparamObjekt, "Výber obdobia pohybov", 1)
                dlgrozsah.ShowDialog()
                If dlgrozsah.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    Dim dlg As New GridDennik(oAplikaciaWin, EditDennik.Ucet, EditDennik.HS, lparamObjekt, ParentForm.Width)
                    dlg.ShowDialog()
                    dlg.Dispose()
                End If
                dlgrozsah.Dispose()
            End If
        End Sub


        Private Sub BarButtonItemHlavnaKniha_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHlavnaKniha.ItemClick
            ZobrazHlavnuKnihu()
        End Sub

        Private Sub BarButtonItemPohNaUcte_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPohNaUcte.ItemClick
            DajPohybyNaUcte()
        End Sub

        Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonObratNaUcetHS.ItemClick
            DajInfoHlavnaKniha(eRezimHlavnejKnihyPrehlady.ObratyNaUctoch)
        End Sub

        Private Sub BarButtonItemObrZaSkupUctuHK_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObrZaSkupUctuHK.ItemClick
            DajInfoHlavnaKniha(eRezimHlavnejKnihyPrehlady.ObratyVeSkupine)
        End Sub

        Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonGenerHK.ItemClick
            GenerujHK()
        End Sub

        Private Sub BarButtonUdajoObchPartn_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonUdajoObchPartn.ItemClick
            DajInfoDennika(eRezimUdajovDennika.ObchodnyPartner)
        End Sub

        Private Sub BarButtonItemDefAnalUcet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDefAnalUcet.ItemClick
            DajInfoDennika(eRezimUdajovDennika.DefaultyUctov)
        End Sub

        Private Sub BarButtonItemDefSyntUcet_ItemClick(sender As Object, e As ItemClickEventArgs)
            DajInfoDennika(eRezimUdajovDennika.SyntetickyUcet)
        End Sub


        Private Sub BarButtonPrehady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPrehady.ItemClick
            DajInfoDennika(eRezimUdajovDennika.Prehady)
        End Sub

        ''' <summary>
        ''' New records always start unposted. EditObject is either a document, or a journal line
        ''' whose document is reset; any other type makes the cast throw. In batch mode, new lines
        ''' are also given Modul PreDennik.
        ''' </summary>
        Private Sub uPanelGridDennik_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
            If EditFormular.EditMod = EditMod.[New] Then
                If TypeOf EditFormular.EditObject Is tDennikDoklad Then
                    CType(EditFormular.EditObject, tDennikDoklad).Zauctovane = False
                Else
                    Dim tDennik1 = CType(EditFormular.EditObject, tDennik)
                    tDennik1.DennikDoklad.Zauctovane = False
                    If Davka Then tDennik1.Modul = eDennikModul.PreDennik
                End If
            End If
        End Sub

        ''' <summary>
        ''' Takes the filter already on the data source, adds the batch number for a generated
        ''' batch, and adds the grid's active filter, so the result matches the rows the user sees.
        ''' A data source that is neither kind fails the cast.
        ''' </summary>
        Private Function CriteriaDavky() As CriteriaOperator
            Dim criteria As CriteriaOperator
            If TypeOf DataSource Is XPBaseCollection Then
                criteria = CType(DataSource, XPBaseCollection).Filter
            Else
                criteria = CType(DataSource, XPServerCollectionSourceSun).FixedFilterCriteria
            End If
            If RezimDennika = eRezimDennika.VygenerovanaDavka Then
                criteria = CriteriaOperator.And(criteria, CriteriaOperator.Parse("Davka=?", CisloDavky))
            End If
            criteria = CriteriaOperator.And(criteria, GridView.ActiveFilterCriteria)
            Return criteria
        End Function


        ''' <summary>
        ''' Built once and cached. With two Oids the text is "Oid in ({g1}, {g2})", and the braces
        ''' make the parser read each entry as a Guid literal. Later changes to
        ''' DokladyNaZauctovanieOid do not reach this getter while the cache is set.
        ''' </summary>
        Private ReadOnly Property CriteriaDavkyDennik As CriteriaOperator
            Get
                If _CriteriaDavkyDennik Is Nothing Then
                    Dim oids = DokladyNaZauctovanieOid.ToList().ConvertAll(Of String)(Function(x) "{" & x.ToString & "}").ToArray
                    Dim result As String = String.Join(", ", oids)
                    _CriteriaDavkyDennik = CriteriaOperator.Parse($"Oid in ({result})")
                End If
                Return _CriteriaDavkyDennik
            End Get
        End Property


    End Class
End Namespace
