' Builds the main display collection for the report selected by oTlacakTree.ParentIndex, but only
' after the base preparation succeeds and the month and year edits are non-zero. Nodes 52 to 54,
' 2540 and 2542 only query stored rows, by period or by PrispevokNaStravuSposob, with optional
' Stredisko and current-month filters. Node 2530 computes its rows in memory. It creates one
' tTlacakPam per qualifying employee from absences or payroll items and sums tPamMzdyVypocet and
' tPamMzdyVypocetPolozky amounts into its PoleD fields. The DictZamestnanec field carries one
' entry per employee from the gathering pass to the computing pass and is cleared afterwards; all
' queries share Uow.
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrehladyPam
    Inherits TlacakSelneRix

    ''' <summary>
    ''' Every path returns True, including the early exits after a failed base call or a zero month
    ''' or year; on those exits MainCollection is not reassigned here.
    ''' </summary>
    Overrides Function PripravMainKolekciuPodlaTypu(ByVal odkial As Integer, ByVal lTypCollection As Type) As Boolean
        ' Runs first on every call, before any of the early exits, with the application data of
        ' the shared Uow.
        lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)

        Dim lSorting As SortProperty = Nothing
        Dim lSort As New SortingCollection()
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' Reset here so that a node which builds no Stredisko criteria does not keep the criteria
        ' left by a previous call in this field.
        lCriteriaStredisko = Nothing

        ' The base preparation must succeed before anything below runs; when it fails, no query is
        ' made here.
        If Not MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection) Then Return True

        ' A zero month or year in the edits stops the method before any period-based query or date
        ' construction below.
        If CInt(BCalcEditMesiac.EditValue) = 0 Then Return True
        If CInt(BCalcEditRok.EditValue) = 0 Then Return True

        ' ParentIndex picks the report; values not listed are not handled here and fall through to
        ' the final return.
        Select Case oTlacakTree.ParentIndex
            Case 52, 53, 54
                ' Only node 52 refills the report table before querying; the two Cakaj calls
                ' bracket the fill so the wait notice is shown during it and switched off
                ' afterwards.
                If oTlacakTree.ParentIndex = 52 Then
                    Info.Cakaj(True, "Prebieha napĺňanie tabuľky výkazu!")
                    Call DatoveFunkciePAM.NaplnVykazKurzArbeit(Uow)
                    Info.Cakaj(False, "Pracujem")
                End If
                ' Mesiac and Rok here are the class's period properties, not the edit values read
                ' above.
                lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), Mesiac, Rok)
                Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, lCriteria)
                ' When nothing is stored for the period, the grid panel's VykazKurzArbeit runs on
                ' the same Uow and the query is repeated; if that still finds nothing, the
                ' collection stays empty.
                If Me.MainCollection.Count = 0 Then
                    Dim x As New uPanelGridVykazKurzArbeit
                    x.VykazKurzArbeit(Uow)
                    Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, lCriteria)
                End If
                ' Sort properties take effect in the order they are added, so for node 54
                ' IdPrevadzky is the primary key, while nodes 52 and 53 start with HS.Cislo. Rows
                ' with equal IdPrevadzky are then ordered by HS.Cislo, Priezvisko and Meno.
                If oTlacakTree.ParentIndex = 54 Then
                    CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}.{3}.{4}", "PracovnyPomer", "Parametre", "HS", "Prevadzka", "IdPrevadzky"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                End If
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}.{3}", "PracovnyPomer", "Parametre", "HS", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracovnyPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracovnyPomer", "Zamestnanec", "Meno"), DevExpress.Xpo.DB.SortingDirection.Ascending))

            Case 2540    'prispevok na stravu na moje stravy
                ' Base condition: Mesiac at or below ROT.Obdobie and the given
                ' PrispevokNaStravuSposob; Rok takes no part in this condition.
                lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? And {1}=?", "Mesiac", "PrispevokNaStravuSposob"), Uow.AplikaciaData.ROT.Obdobie, enumSposobStravovania.NormalnojedlielMojeStravy)
                ' DajCriteriaCiselnikPomlcka can return Nothing; only a non-null result is ANDed
                ' into the criteria.
                lCriteriaStredisko = TlacakObjektPam.DajCriteriaCiselnikPomlcka(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), CheckedComboBoxEditStredisko)
                If lCriteriaStredisko IsNot Nothing Then
                    lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaStredisko)
                End If

                ' With the current-month box checked, the base condition is ANDed with an exact
                ' Mesiac and Rok taken from the edits, which leaves only that single month.
                If BCheckEditAktualnyMesiac.Checked Then
                    lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria,
                                                                               DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Mesiac", "Rok", "PrispevokNaStravuSposob"), BCalcEditMesiac.EditValue, BCalcEditRok.EditValue, enumSposobStravovania.NormalnojedlielMojeStravy))
                End If

                ' Ordered by HS.Cislo, then Priezvisko, then Mesiac, so within one HS number and
                ' surname the months ascend.
                Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, lCriteria)
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}", "Mesiac"), DevExpress.Xpo.DB.SortingDirection.Ascending))

            Case 2542    'prispevok na stravu od zamestnanvatela
                ' Same flow as node 2540; only the PrispevokNaStravuSposob value differs, in the
                ' base condition and in the current-month condition.
                lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? And {1}=?", "Mesiac", "PrispevokNaStravuSposob"), Uow.AplikaciaData.ROT.Obdobie, enumSposobStravovania.TabletkyVianočnéPoukazky)
                lCriteriaStredisko = TlacakObjektPam.DajCriteriaCiselnikPomlcka(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), CheckedComboBoxEditStredisko)
                If lCriteriaStredisko IsNot Nothing Then
                    lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaStredisko)
                End If

                If BCheckEditAktualnyMesiac.Checked Then
                    lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria,
                                                                               DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Mesiac", "Rok", "PrispevokNaStravuSposob"), BCalcEditMesiac.EditValue, BCalcEditRok.EditValue, enumSposobStravovania.TabletkyVianočnéPoukazky))
                End If

                Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection, lCriteria)
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}", "Mesiac"), DevExpress.Xpo.DB.SortingDirection.Ascending))

            Case 2530    'Prehľad neprítomností
                ' Both queries read the same payroll items of the ROT.Obdobie month and are
                ' materialised with ToList. One list is later narrowed to the absence codes and
                ' summed into PoleD4; the other is narrowed to the TOPD codes and summed into
                ' PoleD3.
                Dim oMzdyPolozky As New XPQuery(Of tPamMzdyVypocetPolozky)(Uow)
                Dim oMzdyPolozkyTOPD As New XPQuery(Of tPamMzdyVypocetPolozky)(Uow)
                Dim lListMzdyPolozky As List(Of tPamMzdyVypocetPolozky) = (From m As tPamMzdyVypocetPolozky In oMzdyPolozky Where m.Mesiac = Uow.AplikaciaData.ROT.Obdobie).ToList
                Dim lListMzdyPolozkyTOPD As List(Of tPamMzdyVypocetPolozky) = (From m As tPamMzdyVypocetPolozky In oMzdyPolozkyTOPD Where m.Mesiac = Uow.AplikaciaData.ROT.Obdobie).ToList
                Dim ListDruhNepritomnost As String = String.Empty

                ' A Nothing result is treated as no selection and replaced by the default absence
                ' set in the branch below.
                Dim lCriteriaDruhNepritomnosti As DevExpress.Data.Filtering.CriteriaOperator = TlacakObjektPam.DajCriteriaCiselnikPomlcka("DruhNepritomnosti", BCheckedComboBoxEditDruhNepritomnosti)
                Dim lKodyPoloziek As String = String.Empty
                Dim lKodyPoloziekTOPD As String = String.Empty

                ' Default case: the criteria and both item lists use fixed sets, and
                ' ListDruhNepritomnost gets the comma-separated kinds that are later inserted into
                ' an IN clause.
                If lCriteriaDruhNepritomnosti Is Nothing Then
                    lCriteriaDruhNepritomnosti = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} In (1026, 2026, 2036, 1016)", "DruhNepritomnosti"))
                    ' The filter uses String.Contains on the comma-joined code text, so an item
                    ' stays when its Kod occurs inside that string.
                    lListMzdyPolozky = lListMzdyPolozky.Where(Function(f) "M170,M4170,M5170".Contains(f.MzdovaPolozka.Kod)).ToList
                    lListMzdyPolozkyTOPD = lListMzdyPolozkyTOPD.Where(Function(f) "M183,M4183,M5183".Contains(f.MzdovaPolozka.Kod)).ToList
                    ListDruhNepritomnost = "1026,2026,2036"
                    lKodyPoloziek = "M170,M4170,M5170"
                    lKodyPoloziekTOPD = "M183,M4183,M5183"
                Else
                    ' Every item that is not Unchecked counts, including indeterminate ones. Its
                    ' value is split on '-' and the first part is read as the absence kind. Kinds
                    ' 1026, 2026 and 2036 each append one code to each list; other kinds add
                    ' nothing. Example: checked values starting with 1026- and 2036- give
                    ' lKodyPoloziek M170,M5170, lKodyPoloziekTOPD M183,M5183 and
                    ' ListDruhNepritomnost 1026,2036.
                    For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In BCheckedComboBoxEditDruhNepritomnosti.Properties.Items
                        If item.CheckState <> CheckState.Unchecked Then
                            ' A value without '-' is skipped; CInt on the first part throws if
                            ' that part is not numeric.
                            Dim FolderNames() As String = item.Value.ToString().Split("-"c)
                            Dim DruhNepritomnosti As Integer = -1
                            If FolderNames.Count > 1 Then
                                DruhNepritomnosti = CInt(FolderNames(0))
                                Select Case DruhNepritomnosti
                                    Case 1026
                                        ' The three strings are always updated together, so
                                        ' testing only lKodyPoloziek decides for all of them
                                        ' whether to start the list or to append with a leading
                                        ' comma.
                                        If String.IsNullOrEmpty(lKodyPoloziek) Then
                                            lKodyPoloziek = "M170"
                                            lKodyPoloziekTOPD = "M183"
                                            ListDruhNepritomnost = "1026"
                                        Else
                                            lKodyPoloziek = lKodyPoloziek & ",M170"
                                            lKodyPoloziekTOPD = lKodyPoloziekTOPD & ",M183"
                                            ListDruhNepritomnost = ListDruhNepritomnost & ",1026"
                                        End If
                                    Case 2026
                                        If String.IsNullOrEmpty(lKodyPoloziek) Then
                                            lKodyPoloziek = "M4170"
                                            lKodyPoloziekTOPD = "M4183"
                                            ListDruhNepritomnost = "2026"
                                        Else
                                            lKodyPoloziek = lKodyPoloziek & ",M4170"
                                            lKodyPoloziekTOPD = lKodyPoloziekTOPD & ",M4183"
                                            ListDruhNepritomnost = ListDruhNepritomnost & ",2026"
                                        End If
                                    Case 2036
                                        If String.IsNullOrEmpty(lKodyPoloziek) Then
                                            lKodyPoloziek = "M5170"
                                            lKodyPoloziekTOPD = "M5183"
                                            ListDruhNepritomnost = "2036"
                                        Else
                                            lKodyPoloziek = lKodyPoloziek & ",M5170"
                                            lKodyPoloziekTOPD = lKodyPoloziekTOPD & ",M5183"
                                            ListDruhNepritomnost = ListDruhNepritomnost & ",2036"
                                        End If
                                End Select
                            Else
                                Continue For
                            End If
                            If DruhNepritomnosti = -1 Then Continue For
                        End If
                    Next
                    ' The item lists are narrowed only after the loop, once the full code strings
                    ' are known.
                    lListMzdyPolozky = (From f In lListMzdyPolozky Where lKodyPoloziek.Contains(f.MzdovaPolozka.Kod)).ToList
                    lListMzdyPolozkyTOPD = (From f In lListMzdyPolozkyTOPD Where lKodyPoloziekTOPD.Contains(f.MzdovaPolozka.Kod)).ToList
                End If

                ' lObdobieOd is the first day of the period; lObdobieDo is the first of the next
                ' month minus one day, which is the last day. For Mesiac 12 the year rolls over,
                ' giving the last day of December; for Mesiac 4 it gives the 30th.
                Dim lObdobieOd As New Date(Rok, Mesiac, 1)
                Dim lObdobieDo As New Date(IIf(Mesiac = 12, Rok + 1, Rok), IIf(Mesiac = 12, 1, Mesiac + 1), 1)
                lObdobieDo = lObdobieDo.AddDays(-1)
                ' An absence qualifies when it overlaps the period: it starts no later than the
                ' last day and either ends no earlier than the first day or has no ObdobieDo. For
                ' April, an open-ended absence from mid-March is included; one ending on the last
                ' day of March is not.
                lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? And({1}>=? Or Isnull({2}))", "ObdobieOd", "ObdobieDo", "ObdobieDo"), lObdobieDo, lObdobieOd)
                lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaDruhNepritomnosti)
                lCriteriaStredisko = TlacakObjektPam.DajCriteriaCiselnikPomlcka(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), CheckedComboBoxEditStredisko)
                If lCriteriaStredisko IsNot Nothing Then
                    lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaStredisko)
                End If

                Dim lNepritomnostColection As XPCollectionSun = New XPCollectionSun(Uow, GetType(tPamNepritomnost), lCriteria)
                Dim lTlacakPamVypocet As tTlacakPam = Nothing
                Dim oMzdyVypocet As New XPQuery(Of tPamMzdyVypocet)(Uow)
                ' Option 3 builds rows from payroll items; options 1 and 2 build them from
                ' absences; any other value builds no rows.
                Select Case VyberRadioGroupOpatrenieVlady
                    Case 1, 2
                        ' Rebuilt as the overlap condition plus an IN list made by inserting
                        ' ListDruhNepritomnost into the text; for example, 1026,2036 gives
                        ' DruhNepritomnosti IN (1026,2036).
                        lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<=? And ({1}>=? Or IsNull({2})) And {3} IN ({4})", "ObdobieOd", "ObdobieDo", "ObdobieDo", "DruhNepritomnosti", ListDruhNepritomnost), lObdobieDo, lObdobieOd)
                        lCriteriaStredisko = TlacakObjektPam.DajCriteriaCiselnikPomlcka(String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Cislo"), CheckedComboBoxEditStredisko)
                        If lCriteriaStredisko IsNot Nothing Then
                            lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaStredisko)
                        End If
                        Dim lListNepritomnostColection As XPCollectionSun(Of tPamNepritomnost) = New XPCollectionSun(Of tPamNepritomnost)(Uow, lCriteria)
                        ' Only the first absence met per employee is kept, and the stored value is
                        ' that absence's Oid as text, which is looked up again below.
                        ' DictZamestnanec is a field, so it has to be empty on entry; it is
                        ' cleared after the rows are built.
                        For Each r As tPamNepritomnost In lListNepritomnostColection
                            If Not DictZamestnanec.ContainsKey(r.PracPomer.Zamestnanec.Oid) Then
                                DictZamestnanec.Add(r.PracPomer.Zamestnanec.Oid, r.Oid.ToString)
                            End If
                        Next
                        If DictZamestnanec.Count > 0 Then
                            Dim lTlacakPolozka As tTlacakPam = Nothing
                            Dim lNepritomnostItem As tPamNepritomnost = Nothing
                            Dim lMzdoveVypocty As tPamMzdyVypocet = Nothing
                            Dim lZamPom As tPamKmen = Nothing
                            ' A new collection without criteria; rows are added one at a time, so
                            ' only employees passing every check below appear in it.
                            Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection)
                            Dim kvp As KeyValuePair(Of Guid, String)
                            For Each kvp In DictZamestnanec
                                ' Re-reads the stored absence by its Oid text; if it is not found,
                                ' the employee is skipped.
                                lNepritomnostItem = CType(Uow.FindObject(GetType(tPamNepritomnost), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), kvp.Value)), tPamNepritomnost)
                                If lNepritomnostItem Is Nothing Then
                                    Continue For
                                End If
                                ' Employees whose employment started after a cutoff are skipped.
                                ' BCheckEditPrvaPomocPlus and the application year choose which of
                                ' three cutoffs applies, and only the date part of Zaciatok is
                                ' compared.
                                If BCheckEditPrvaPomocPlus.Checked Then
                                    If Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger >= 2021 Then
                                        If lNepritomnostItem.PracPomer.Zaciatok.Date > New Date(2021, 10, 1) Then
                                            Continue For
                                        End If
                                    Else
                                        If lNepritomnostItem.PracPomer.Zaciatok.Date > New Date(2020, 9, 2) Then
                                            Continue For
                                        End If
                                    End If
                                Else
                                    If lNepritomnostItem.PracPomer.Zaciatok.Date > New Date(2020, 3, 1) Then
                                        Continue For
                                    End If
                                End If
                                lZamPom = lNepritomnostItem.PracPomer.Zamestnanec
                                If lZamPom Is Nothing Then
                                    Continue For
                                End If
                                ' Each row is a new tTlacakPam created in Uow, including rows that
                                ' the nonzero test later leaves out of MainCollection.
                                lTlacakPamVypocet = New tTlacakPam(Uow) With {
                                            .PracovnyPomer = lNepritomnostItem.PracPomer,
                                            .Zamestnanec = lZamPom
                                        }
                                lTlacakPamVypocet.Pole1 = String.Empty
                                ' The sums below read tPamMzdyVypocet for this employment and the
                                ' Mesiac and Rok properties. PoleD2 adds employee insurance and
                                ' tax per record; for example, records with 100 plus 50 and 30
                                ' plus 10 give 190.
                                lTlacakPamVypocet.PoleD2 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.PoistneZamestnanecSpolu + x.Dan)
                                lTlacakPamVypocet.PoleD5 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.PoistneZamestnavatelSpolu)
                                ' When ObdobieRokMesiac is at or above the fixed threshold,
                                ' HrubaMzda is summed into PoleD6; below it,
                                ' VymerZakladUPZamestnavatel is used.
                                If Not ObdobieRokMesiac < 202004 Then
                                    lTlacakPamVypocet.PoleD6 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.HrubaMzda)
                                Else
                                    lTlacakPamVypocet.PoleD6 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.VymerZakladUPZamestnavatel)
                                End If
                                lTlacakPamVypocet.PoleD1 = 0
                                lTlacakPamVypocet.PoleD3 = 0
                                lTlacakPamVypocet.PoleD4 = 0
                                lTlacakPamVypocet.PoleD1 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.PriemerPrekazky80perc)
                                ' PoleD3 and PoleD4 sum Ciastka from the prefiltered item lists
                                ' matched by employee, so all of the employee's employments in the
                                ' ROT.Obdobie month count, not only this one.
                                lTlacakPamVypocet.PoleD3 = (From a As tPamMzdyVypocetPolozky In lListMzdyPolozkyTOPD Where a.PracovnyPomer.Zamestnanec.Oid = lZamPom.Oid).Sum(Function(x) x.Ciastka)
                                lTlacakPamVypocet.PoleD4 = (From a As tPamMzdyVypocetPolozky In lListMzdyPolozky Where a.PracovnyPomer.Zamestnanec.Oid = lZamPom.Oid).Sum(Function(x) x.Ciastka)
                                ' PoleD7 takes PercentoOdvodovZtel from the single tPamMzdyVypocet
                                ' found for this employment and period.
                                lTlacakPamVypocet.PoleD7 = Uow.FindObject(Of tPamMzdyVypocet)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Mesiac", "Rok"), lTlacakPamVypocet.PracovnyPomer.Oid, Mesiac, Rok)).PercentoOdvodovZtel
                                lTlacakPamVypocet.PoleD8 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.CenaPrace)
                                ' A row is kept only when both the TOPD total and the absence-item
                                ' total are nonzero.
                                If lTlacakPamVypocet.PoleD3 <> 0 AndAlso lTlacakPamVypocet.PoleD4 <> 0 Then
                                    MainCollection.Add(lTlacakPamVypocet)
                                End If
                            Next
                            CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracovnyPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                            DictZamestnanec.Clear()
                        End If
                    Case 3
                        Dim lTlacakPolozka As tTlacakPam = Nothing
                        Dim lPracovnyPomer As tPamPracovnyPomer = Nothing
                        Dim lMzdoveVypocty As tPamMzdyVypocet = Nothing
                        Dim lZamPom As tPamPracovnyPomer = Nothing
                        Dim lZamestnanec As tPamKmen = Nothing
                        Dim lKodMzdovejPolozky As String = String.Empty
                        ' Turns the comma list into a quoted one; for example, M170,M4170 becomes
                        ' 'M170','M4170'.
                        Dim lPomocneStringPole() As String = lKodyPoloziek.Split(","c)
                        Dim lPock As Integer
                        If lPomocneStringPole.Count > 0 Then
                            For lPock = 0 To lPomocneStringPole.Count - 1
                                If String.IsNullOrEmpty(lKodMzdovejPolozky) Then
                                    lKodMzdovejPolozky = String.Format("{0}{1}{0}", "'", lPomocneStringPole(lPock))
                                Else
                                    lKodMzdovejPolozky = lKodMzdovejPolozky & String.Format(",{0}{1}{0}", "'", lPomocneStringPole(lPock))
                                End If
                            Next
                        End If
                        lZamestnanec = Nothing
                        lPracovnyPomer = Nothing

                        lCriteria = Nothing

                        Dim lPomocneDatum As Date
                        ' Cutoff for the employment start: with BCheckEditPrvaPomocPlus checked,
                        ' the newest cutoff applies once ObdobieRokMesiac reaches its threshold,
                        ' an earlier one when only the application year reaches its threshold, and
                        ' the oldest otherwise. Without the check a fixed cutoff is used.
                        If BCheckEditPrvaPomocPlus.Checked Then
                            If Uow.AplikaciaDataSelneRix.ROT.ObdobieRokMesiac >= 202112 Then
                                lPomocneDatum = New Date(2021, 10, 1)
                            ElseIf Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger >= 2021 Then
                                lPomocneDatum = New Date(2021, 2, 1)
                            Else
                                lPomocneDatum = New Date(2020, 9, 3)
                            End If
                        Else
                            lPomocneDatum = New Date(2020, 3, 2)
                        End If
                        ' Selects payroll items of the Mesiac property whose employment started on
                        ' or before the cutoff and has DruhZamestnania code "000".
                        lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And  {1}.{2}<=? And {3}.{4}.{5}=?", "Mesiac", "PracovnyPomer", "Zaciatok", "PracovnyPomer", "DruhZamestnania", "DruhZamestnania"), Mesiac, lPomocneDatum, "000")

                        lCriteriaStredisko = TlacakObjektPam.DajCriteriaCiselnikPomlcka(String.Format("{0}.{1}.{2}.{3}", "PracovnyPomer", "Parametre", "HS", "Cislo"), CheckedComboBoxEditStredisko)
                        If lCriteriaStredisko IsNot Nothing Then
                            lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaStredisko)
                        End If

                        Dim lPolozkyCollection = New XPCollectionSun(Of tPamMzdyVypocetPolozky)(Uow, lCriteria)

                        ' One entry per employee, keyed by the employee's Oid, with the first
                        ' employment seen stored as Oid text.
                        For Each p As tPamMzdyVypocetPolozky In lPolozkyCollection
                            If Not DictZamestnanec.ContainsKey(p.PracovnyPomer.Zamestnanec.Oid) Then
                                DictZamestnanec.Add(p.PracovnyPomer.Zamestnanec.Oid, p.PracovnyPomer.Oid.ToString)
                            End If
                        Next
                        lMzdoveVypocty = Nothing
                        Dim lOdpracHod As Decimal = 0
                        If DictZamestnanec.Count > 0 Then
                            Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection)
                            ' With BCheckEditPrvaPomocPlus checked, the row carries only PoleD8,
                            ' accumulated over the employee's payroll records; without it, the
                            ' fuller set of PoleD fields is filled.
                            If BCheckEditPrvaPomocPlus.Checked Then
                                Dim pom As String = String.Empty
                                Dim lKrok01 As Decimal = 0
                                Dim lKrok02les01 As Decimal = 0
                                Dim lKrok02les005 As Decimal = 0
                                Dim lKrok03 As Decimal = 0
                                Dim lKrok04 As Decimal = 0
                                Dim lKrok05 As Decimal = 0
                                Dim lKrok06 As Decimal = 0
                                Dim lKrok07 As Decimal = 0
                                Dim lKrok08 As Decimal = 0
                                Dim kvp As KeyValuePair(Of Guid, String)
                                For Each kvp In DictZamestnanec
                                    lOdpracHod = 0
                                    pom = String.Empty
                                    lKrok01 = 0
                                    lKrok02les01 = 0
                                    lKrok02les005 = 0
                                    lKrok03 = 0
                                    lKrok04 = 0
                                    lKrok05 = 0
                                    lKrok06 = 0
                                    lKrok07 = 0
                                    lKrok08 = 0
                                    ' Filter narrows the already built item collection to this
                                    ' employee. It is set anew on every pass and cleared after
                                    ' use, so the collection is left unfiltered.
                                    lPolozkyCollection.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=?", "PracovnyPomer", "Zamestnanec", "Oid"), kvp.Key)
                                    If lPolozkyCollection.Count <= 0 Then
                                        lPolozkyCollection.Filter = Nothing
                                        Continue For
                                    End If
                                    ' The first filtered item supplies the employment used for the
                                    ' payroll lookup below.
                                    lPracovnyPomer = lPolozkyCollection.Object(0).PracovnyPomer
                                    If lPracovnyPomer Is Nothing Then
                                        Continue For
                                    End If
                                    lPolozkyCollection.Filter = Nothing
                                    ' An employee with no tPamMzdyVypocet for that employment,
                                    ' Mesiac and Rok gets no row.
                                    lMzdoveVypocty = Uow.FindObject(Of tPamMzdyVypocet)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Mesiac", "Rok"), lPracovnyPomer.Oid, Mesiac, Rok))
                                    If lMzdoveVypocty Is Nothing Then
                                        Continue For
                                    End If

                                    lZamestnanec = CType(Uow.FindObject(GetType(tPamKmen), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), kvp.Key)), tPamKmen)
                                    If lZamestnanec Is Nothing Then
                                        Continue For
                                    End If
                                    ' Walks every payroll record of the employee for the period,
                                    ' across all employments; the loop variable reuses
                                    ' lMzdoveVypocty.
                                    Dim lPolozkaMzdoveVypocty = New XPCollection(Uow, GetType(tPamMzdyVypocet), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=?", "PracPomer", "Zamestnanec", "Mesiac", "Rok"), kvp.Key, Mesiac, Rok))
                                    For Each lMzdoveVypocty In lPolozkaMzdoveVypocty
                                        If lMzdoveVypocty.PracPomer.DruhZamestnania.DruhZamestnania = "009" Then   'Osobitný konšt. vzťah na zaklade pracovnej zmluvy
                                            Continue For
                                        End If
                                        ' Hours test per record: the summed Ciastka of the listed
                                        ' codes for this employment and Mesiac, plus
                                        ' OdpracovaneHodiny, must reach half of Fond. Example:
                                        ' Fond 168 needs 84. Sixty worked hours plus 30 from items
                                        ' gives 90 and the record counts; plus 20 gives 80 and the
                                        ' record is skipped.
                                        lOdpracHod = CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? and {1}=? And {2}.{3} IN('M919','M183','M4183','M5183','M2_627','M2_637','M2_647','M2_657','M3_127','M3_126','M3_659','M578_127','M246_127','M056_127','M528_127','M208_127','M752_127','M442_127','M616_127','M791_127')", "PracovnyPomer", "Mesiac", "MzdovaPolozka", "Kod"), lMzdoveVypocty.PracPomer.Oid, Mesiac)))
                                        lOdpracHod += lMzdoveVypocty.OdpracovaneHodiny 'pridane 14.10.2021
                                        If lOdpracHod < (lMzdoveVypocty.Fond / 2) Then
                                            Continue For
                                        End If

                                        ' lKrok08 sums Ciastka of a second code list for the same
                                        ' employment, month and year and is subtracted from
                                        ' CenaPrace. lKrok06 adds up the differences over every
                                        ' counted record; for example, CenaPrace 2000 and 500 with
                                        ' lKrok08 300 and 0 give 2200.
                                        lKrok08 = CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}.{4} IN('M2000','M2001','M2_205','M2301','M2302','M188','M5188','M2_188','M6_188','M6_198','M2_190','M2_2188','M2_C2188','M190','M5190')", "PracovnyPomer", "Mesiac", "Rok", "MzdovaPolozka", "Kod"), lMzdoveVypocty.PracPomer.Oid, Mesiac, Rok)))

                                        lKrok06 += lMzdoveVypocty.CenaPrace - lKrok08
                                    Next
                                    lTlacakPamVypocet = New tTlacakPam(Uow) With {
                                            .PracovnyPomer = lPracovnyPomer,
                                            .Zamestnanec = lZamestnanec
                                        }

                                    lTlacakPamVypocet.PoleD8 = lKrok06
                                    ' Employees whose counted records net to zero are left out of
                                    ' MainCollection.
                                    If lKrok06 <> 0 Then
                                        MainCollection.Add(lTlacakPamVypocet)
                                    End If
                                Next
                            Else
                                ' Without BCheckEditPrvaPomocPlus, the hours test runs once, on
                                ' the single payroll record found for the employment, and the
                                ' employee is looked up only after the test passes.
                                For Each kvp As KeyValuePair(Of Guid, String) In DictZamestnanec
                                    lOdpracHod = 0
                                    lPolozkyCollection.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}.{2}=?", "PracovnyPomer", "Zamestnanec", "Oid"), kvp.Key)

                                    If lPolozkyCollection.Count <= 0 Then
                                        lPolozkyCollection.Filter = Nothing
                                        Continue For
                                    End If
                                    lPracovnyPomer = lPolozkyCollection.Object(0).PracovnyPomer
                                    If lPracovnyPomer Is Nothing Then
                                        Continue For
                                    End If
                                    lPolozkyCollection.Filter = Nothing

                                    lMzdoveVypocty = Uow.FindObject(Of tPamMzdyVypocet)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Mesiac", "Rok"), lPracovnyPomer.Oid, Mesiac, Rok))

                                    If lMzdoveVypocty Is Nothing Then
                                        Continue For
                                    End If

                                    ' Same half-of-Fond test as in the other branch, applied to
                                    ' the record found for lPracovnyPomer.
                                    lOdpracHod = CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? and {1}=? And {2}.{3} IN('M919','M183','M4183','M5183','M2_627','M2_637','M2_647','M2_657','M3_127','M3_126','M3_659','M578_127','M246_127','M056_127','M528_127','M208_127','M752_127','M442_127','M616_127','M791_127')", "PracovnyPomer", "Mesiac", "MzdovaPolozka", "Kod"), lPracovnyPomer.Oid, Mesiac)))
                                    lOdpracHod += lMzdoveVypocty.OdpracovaneHodiny 'pridane 14.10.2021
                                    If lOdpracHod < (lMzdoveVypocty.Fond / 2) Then
                                        Continue For
                                    End If

                                    lZamestnanec = CType(Uow.FindObject(GetType(tPamKmen), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), kvp.Key)), tPamKmen)
                                    If lZamestnanec Is Nothing Then
                                        Continue For
                                    End If

                                    lTlacakPamVypocet = New tTlacakPam(Uow) With {
                                        .PracovnyPomer = lPracovnyPomer,
                                        .Zamestnanec = lZamestnanec
                                        }
                                    lTlacakPamVypocet.Pole1 = String.Empty

                                    ' PoleD2, PoleD5 and PoleD1 sum over this employment's
                                    ' records, while PoleD6 and PoleD8 sum over all of the
                                    ' employee's records for Mesiac and Rok.
                                    lTlacakPamVypocet.PoleD2 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lPracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.PoistneZamestnanecSpolu + x.Dan)
                                    lTlacakPamVypocet.PoleD5 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lPracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.PoistneZamestnavatelSpolu)
                                    If Not ObdobieRokMesiac < 202004 Then
                                        lTlacakPamVypocet.PoleD6 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Zamestnanec.Oid = lZamestnanec.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.HrubaMzda)
                                    Else
                                        lTlacakPamVypocet.PoleD6 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Zamestnanec.Oid = lZamestnanec.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.VymerZakladUPZamestnavatel)
                                    End If
                                    lTlacakPamVypocet.PoleD7 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Zamestnanec.Oid = lZamestnanec.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.HrubaMzda)

                                    lTlacakPamVypocet.PoleD1 = 0
                                    lTlacakPamVypocet.PoleD3 = 0
                                    lTlacakPamVypocet.PoleD4 = 0
                                    lTlacakPamVypocet.PoleD1 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Oid = lTlacakPamVypocet.PracovnyPomer.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.PriemerPrekazky80perc)
                                    ' Here PoleD3 and PoleD4 are matched by employment, not by
                                    ' employee as in options 1 and 2.
                                    lTlacakPamVypocet.PoleD3 = (From a As tPamMzdyVypocetPolozky In lListMzdyPolozkyTOPD Where a.PracovnyPomer.Oid = lPracovnyPomer.Oid).Sum(Function(x) x.Ciastka)
                                    lTlacakPamVypocet.PoleD4 = (From a As tPamMzdyVypocetPolozky In lListMzdyPolozky Where a.PracovnyPomer.Oid = lPracovnyPomer.Oid).Sum(Function(x) x.Ciastka)
                                    ' PoleD7 ends up as PercentoOdvodovZtel of the employment's
                                    ' record, so the nonzero test below checks that percentage
                                    ' together with PoleD6.
                                    lTlacakPamVypocet.PoleD7 = Uow.FindObject(Of tPamMzdyVypocet)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "PracPomer", "Mesiac", "Rok"), lTlacakPamVypocet.PracovnyPomer.Oid, Mesiac, Rok)).PercentoOdvodovZtel
                                    lTlacakPamVypocet.PoleD8 = (From a As tPamMzdyVypocet In oMzdyVypocet Where a.PracPomer.Zamestnanec.Oid = lZamestnanec.Oid And a.Mesiac = Mesiac And a.Rok = Rok).Sum(Function(x) x.CenaPrace)

                                    ' A row is added only when both PoleD6 and PoleD7 are nonzero.
                                    If lTlacakPamVypocet.PoleD6 <> 0 AndAlso lTlacakPamVypocet.PoleD7 <> 0 Then
                                        MainCollection.Add(lTlacakPamVypocet)
                                    End If
                                Next
                            End If
                            CType(Me.MainCollection.Sorting, SortingCollection).Add(New SortProperty(String.Format("{0}.{1}.{2}", "PracovnyPomer", "Zamestnanec", "Priezvisko"), DevExpress.Xpo.DB.SortingDirection.Ascending))
                        Else
                            ' Shown when no payroll item meets the month, start cutoff,
                            ' DruhZamestnania and Stredisko conditions.
                            Info.Vystraha("Vybranej podmienke nevyhovuje žiaden záznam!")
                        End If
                        ' Cleared whether or not rows were found, so the next call starts with an
                        ' empty DictZamestnanec.
                        DictZamestnanec.Clear()
                End Select

        End Select

        Return True
    End Function

End Class
End Namespace
