' Fills a month-by-month overview grid for the record picked in pbLookUpEditXpcPokladna. It reads
' the starting balance from that record, sums Prijem and Vydaj of its documents by month, and
' appends rows with running balances through _dataTableHelper before binding TableStavy to
' GridControl1. Licencie.AppJU selects tAgendaPenaznyDennik and tPenaznyDennikDoklad, while
' Licencie.AppPU selects tPokladna and tPokladnicnyDoklad. When akyTypVolam is not 1,
' tPokladnicnyDokladPol items are summed instead. For a non-calendar year the summing goes to the
' Napocitaj...Posunutu methods, and a record with its own Mena fills and shows a second set of
' balance columns.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Pu
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Pu
Partial Public Class uPanelPokladnaPrehladZaObd
    Inherits uPanelEmpty

#Region "metody"
    ''' <summary>
    ''' Does nothing until loaded is set. Otherwise the grid stays unbound while the helper rows are
    ''' removed and added again, and it is bound to TableStavy again only at the end.
    ''' </summary>
    Private Sub NastavHlavickoveUdaje()
        If Not loaded Then Exit Sub

        GridControl1.DataSource = Nothing

        Dim pokladnaOid As Guid = pbLookUpEditXpcPokladna.EditValue
        _dataTableHelper.RemoveAllRows()

        ' Declared As Object, so Mena, PocStav and PocStavCM are resolved late at run time and
        ' must exist on both tAgendaPenaznyDennik and tPokladna.
        Dim pokladna As Object = Nothing

        If CType(CType(Me.Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataSelnerix).Licencie.AppJU Then
            pokladna = Me.Uow.GetObjectByKey(Of tAgendaPenaznyDennik)(pokladnaOid)
        ElseIf CType(CType(Me.Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataSelnerix).Licencie.AppPU Then
            pokladna = Me.Uow.GetObjectByKey(Of tPokladna)(pokladnaOid)
        End If

        ' If neither licence flag is set or no object has that key, the method leaves with the
        ' rows already removed and the grid unbound.
        If pokladna Is Nothing Then
            Exit Sub
        End If
        Dim PocStav As Decimal = 0
        Dim was As Boolean = False
        Dim mena As tMena = Nothing
        ' A record with its own Mena sets was. CelkStav then runs from PocStavCM using the CM
        ' sums, and CelkStav2 runs from PocStav using the plain sums. Otherwise the global
        ' DomacaMena code is only displayed and PocStav alone seeds CelkStav.
        If Not pokladna.Mena Is Nothing Then
            BTextEditMena.EditValue = pokladna.Mena.KodMeny
            was = True
            PocStav = pokladna.PocStavCM
            CelkStav2 = pokladna.PocStav
            BCalcEditPocStavEur.EditValue = pokladna.PocStav
        Else
            mena = Uow.AplikaciaDataSelneRix.Nastavenia.Global.DomacaMena
            If Not mena Is Nothing Then
                BTextEditMena.EditValue = mena.KodMeny
            End If
            PocStav = pokladna.PocStav
        End If

        BTextEditPocStav.EditValue = PocStav

        Dim nieson As Boolean = False

        Dim obdobieOd As Double = 0

        ' Running balance seed. With PocStav 100 and January Prijem 50 / Vydaj 20, the January row
        ' shows 130. A February with no documents gets a zero row that still shows 130.
        CelkStav = PocStav

        If akyTypVolam = 1 Then
            If CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataSelnerix).Licencie.AppJU Then

                Dim dennikAg As Guid = pbLookUpEditXpcPokladna.EditValue

                Dim operator1 As CriteriaOperator = Nothing

                ' originAgenda picks the filter for the documents. In Case Else operator1 stays
                ' Nothing, and the XPCollection below then loads tPenaznyDennikDoklad without any
                ' criteria.
                Select Case originAgenda
                    Case "InyPrijemVydaj"
                        operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ? And AgendaDennik.Oid = ?", eJUagenda.ZaznamyAsystent, dennikAg)
                    Case "Pokladna"
                        operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ? And Nezaradeny = False And AgendaDennik.Oid = ?", eJUagenda.AgendaPokladna, dennikAg)
                    Case "Banka"
                        operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ? And AgendaDennik.Oid = ?", eJUagenda.AgendaBanka, dennikAg)
                    Case "SocialnyFond"
                        operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ?", eJUagenda.SocialnyFond, dennikAg)
                    Case "Dennik"
                        ' For "Dennik" the filter follows the record's own Kod. A Kod outside
                        ' these four cases leaves operator1 as Nothing.
                        Select Case CType(pokladna, tAgendaPenaznyDennik).Kod
                            Case eJUagenda.AgendaPokladna
                                operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ? And Nezaradeny = False And AgendaDennik.Oid = ?", eJUagenda.AgendaPokladna, dennikAg)
                            Case eJUagenda.AgendaBanka
                                operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ? And AgendaDennik.Oid = ?", eJUagenda.AgendaBanka, dennikAg)
                            Case eJUagenda.ZaznamyAsystent
                                operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ? And AgendaDennik.Oid = ?", eJUagenda.ZaznamyAsystent, dennikAg)
                            Case eJUagenda.SocialnyFond
                                operator1 = CriteriaOperator.Parse("AgendaDennik.Kod = ?", eJUagenda.SocialnyFond, dennikAg)
                        End Select
                    Case Else
                        operator1 = Nothing
                End Select
                ' The collection is loaded through the Uow, and the grouping below then runs as
                ' LINQ over the loaded objects in memory.
                Dim pdenniky As XPCollection(Of tPenaznyDennikDoklad) = New XPCollection(Of tPenaznyDennikDoklad)(Uow, operator1)

                If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then

                    ' Groups only by calendar month and ignores the year. Obdobie is the average
                    ' month within a group, which equals that group's month number, so it can be
                    ' matched against 1 to 12.
                    Dim postupneData = From dok In pdenniky
                                       Order By dok.Datum.Month
                                       Group By Month = dok.Datum.Month Into Obdobie = Average(dok.Datum.Month),
                                           Prijem = Sum(dok.Prijem),
                                           Vydaj = Sum(dok.Vydaj),
                                           PrijemCM = Sum(dok.PrijemCM),
                                           VydajCM = Sum(dok.VydajCM)
                                       Select Obdobie, Prijem, Vydaj, PrijemCM, VydajCM

                    ' Walks all twelve months so every month gets exactly one row, either from its
                    ' group or as a zero row.
                    For mesiac As Integer = 1 To 12
                        Dim jevo As Boolean = False
                        ' postupneData is deferred, so it is evaluated again for each month. At
                        ' most one group matches a given month.
                        For Each doklad In (From dok In postupneData Where dok.Obdobie = mesiac)
                            If was Then

                                ' VB is case-insensitive, so prijemcm and vydajcm here are the
                                ' PrijemCM and VydajCM fields of the grouped row.
                                CelkStav += doklad.prijemcm - doklad.vydajcm

                                CelkStav2 += doklad.prijem - doklad.vydaj
                                ' Seven values are added in the two-balance mode, and four values
                                ' when only CelkStav is kept.
                                _dataTableHelper.AddRow(mesiac.ToString("00"), doklad.prijemcm, doklad.vydajcm, CelkStav, doklad.Prijem, doklad.Vydaj, CelkStav2)
                            Else
                                CelkStav += doklad.prijem - doklad.vydaj

                                _dataTableHelper.AddRow(mesiac.ToString("00"), doklad.prijem, doklad.vydaj, CelkStav)
                            End If
                            jevo = True
                        Next

                        If Not jevo Then
                            ' A month without documents repeats the current balances with zero
                            ' amounts, so the balance carries forward unchanged.
                            _dataTableHelper.AddRow(mesiac.ToString("00"), 0, 0, CelkStav, 0, 0, CelkStav2)
                        End If
                    Next
                Else
                    NapocitajJUPokladnuPosunutu(pdenniky, was)
                End If
            ElseIf CType(CType(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataSelnerix).Licencie.AppPU Then
                If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then

                    ' XPQuery hands the filter and grouping to XPO. Only documents of this record
                    ' with Zaradeny set are counted.
                    Dim postupneData = From qdoklady As tPokladnicnyDoklad In (New XPQuery(Of tPokladnicnyDoklad)(Uow))
                                   Where qdoklady.Pokladna.Oid = pokladnaOid And (qdoklady.Zaradeny)
                                   Order By qdoklady.Datum.Month
                                   Group By Month = qdoklady.Datum.Month Into Obdobie = Average(qdoklady.Datum.Month),
                                       Prijem = Sum(qdoklady.Prijem),
                                       Vydaj = Sum(qdoklady.Vydaj),
                                       PrijemCM = Sum(qdoklady.PrijemCM),
                                       VydajCM = Sum(qdoklady.VydajCM)
                                   Select Obdobie, Prijem, Vydaj, PrijemCM, VydajCM

                    ' mesiac is a Double so it compares directly with Obdobie, which Average
                    ' returns as a Double. obdobieOd is the value the inner query reads.
                    For mesiac As Double = 1 To 12
                        nieson = False
                        obdobieOd = mesiac
                        For Each doklad In (From dok In postupneData Where dok.Obdobie = obdobieOd)
                            If mesiac = doklad.obdobie Then
                                If was Then
                                    CelkStav += doklad.prijemcm - doklad.vydajcm
                                    CelkStav2 += doklad.prijem - doklad.vydaj
                                    ' ToString.PadLeft(2, "0") turns 3 into "03", which matches
                                    ' the "00" format used in the AppJU branch.
                                    _dataTableHelper.AddRow(doklad.obdobie.ToString.PadLeft(2, "0"), doklad.prijemcm, doklad.vydajcm, CelkStav, doklad.prijem, doklad.vydaj, CelkStav2)
                                Else
                                    CelkStav += doklad.prijem - doklad.vydaj
                                    _dataTableHelper.AddRow(doklad.obdobie.ToString.PadLeft(2, "0"), doklad.prijem, doklad.vydaj, CelkStav)
                                End If
                                nieson = True
                            End If
                        Next
                        If Not nieson Then
                            _dataTableHelper.AddRow(mesiac.ToString.PadLeft(2, "0"), 0, 0, CelkStav, 0, 0, CelkStav2)
                        End If
                    Next
                Else
                    NapocitajPUPokladnuPosunutu(pokladnaOid, was)
                End If
            End If
        Else
            If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.JeKalendarny Then

                ' Sums the item rows instead of the documents. Items are grouped by the month of
                ' their parent document and filtered on that parent's Pokladna and Zaradeny.
                Dim postupneData = From qdoklady As tPokladnicnyDokladPol In (New XPQuery(Of tPokladnicnyDokladPol)(Uow))
                                    Where qdoklady.PokladnaDoklad.Pokladna.Oid = pokladnaOid And (qdoklady.PokladnaDoklad.Zaradeny)
                                    Order By qdoklady.PokladnaDoklad.Datum.Month
                                    Group By Month = qdoklady.PokladnaDoklad.Datum.Month Into Obdobie = Average(qdoklady.PokladnaDoklad.Datum.Month),
                                        Prijem = Sum(qdoklady.Prijem),
                                        Vydaj = Sum(qdoklady.Vydaj),
                                        PrijemCM = Sum(qdoklady.PrijemCM),
                                        VydajCM = Sum(qdoklady.VydajCM)
                                    Select Obdobie, Prijem, Vydaj, PrijemCM, VydajCM

                For mesiac As Double = 1 To 12
                    nieson = False
                    obdobieOd = mesiac
                    For Each doklad In (From dok In postupneData Where dok.Obdobie = obdobieOd)
                        If mesiac = doklad.obdobie Then
                            If was Then
                                CelkStav += doklad.prijemcm - doklad.vydajcm
                                CelkStav2 += doklad.prijem - doklad.vydaj

                                _dataTableHelper.AddRow(doklad.obdobie.ToString.PadLeft(2, "0"), doklad.prijemcm, doklad.vydajcm, CelkStav, doklad.prijem, doklad.vydaj, CelkStav2)
                            Else
                                CelkStav += doklad.prijem - doklad.vydaj
                                _dataTableHelper.AddRow(doklad.obdobie.ToString.PadLeft(2, "0"), doklad.prijem, doklad.vydaj, CelkStav)
                            End If
                            nieson = True
                        End If
                    Next
                    If Not nieson Then
                        _dataTableHelper.AddRow(mesiac.ToString.PadLeft(2, "0"), 0, 0, CelkStav, 0, 0, CelkStav2)
                    End If
                Next
            Else
                NapocitajPUPokladnuPolozkyPosunutu(pokladnaOid, was)
            End If
        End If

        ' The second Prijem, Vydaj and balance columns and the extra opening balance field appear
        ' only when the record has its own Mena.
        GridColumnPrijem2.Visible = was
        GridColumnVydaj2.Visible = was
        GridColumnZostatok2.Visible = was
        layPocstavEur.ContentVisible = was

        ' Places the second column set at positions 4 to 6 and moves GridColumn5 behind them to
        ' position 7.
        If was Then
            GridColumnPrijem2.VisibleIndex = 4
            GridColumnVydaj2.VisibleIndex = 5
            GridColumnZostatok2.VisibleIndex = 6
            GridColumn5.VisibleIndex = 7
        End If

        ' The grid is bound again only after all rows are added and the column layout is set.
        GridControl1.DataSource = TableStavy

        GridControl1.Refresh()
    End Sub

#End Region
End Class
End Namespace
