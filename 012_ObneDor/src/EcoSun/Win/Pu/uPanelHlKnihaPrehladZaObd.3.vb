' Builds a period-by-period summary of the general ledger for the panel. NapocitajUdaje filters
' tHlavnaKniha rows by the chosen account or account-number prefix, the check boxes, the
' account-type groups and the HS selection. It then sums the debit (MaDat) and credit (Dal)
' columns for periods 0 to 12, per account. Those sums are added into HkDict, one NapocetHK per
' period, and a second pass turns them into differences and running balances written through
' dtHelper. Summary rows with negative keys follow, and the grid is bound to TableStavy at the
' end.
#Region "IMPORTS"
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Core
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.App
Imports System.Windows.Forms
#End Region

Namespace EcoSun.Win.Pu
    Partial Public Class uPanelHlKnihaPrehladZaObd
        Inherits ObneDor.Fw.Win.uPanelEmpty


        ''' <summary>
        ''' Rebuilds the grid content from scratch on each call: the totals are locals and HkDict is
        ''' created here and dropped at the end, so nothing carries over between calls.
        ''' </summary>
        Private Sub NapocitajUdaje()
            ' Nothing is computed before the panel has loaded. In the single-account view the
            ' method also stops when lucet is the Nadpis object, leaving the grid as it was.
            If Not (loaded) Then Exit Sub
            If TypPrehladuHK = eTypPrehladuHK.KonkrétnyÚčet Then
                If lucet Is Nadpis Then Exit Sub
            End If

            ' Used only after all filtering, to turn the OR-combined account-type criteria into a
            ' LINQ expression for AppendWhere.
            Dim qconverter As New DevExpress.Data.Linq.CriteriaToExpressionConverter

            ' The grid is detached before the helper's rows are removed, and is bound again to
            ' TableStavy at the end of the method.
            GridControl1.DataSource = Nothing
            dtHelper.RemoveAllRows()
            Dim m As tMena = Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena
            If m IsNot Nothing Then


            End If

            ' This is the starting query; every filter below narrows it with another Where, and
            ' nothing is read until the Sum and ToList calls.
            Dim qdoklady = From doklady In New XPQuery(Of tHlavnaKniha)(Uow)

            Dim sMadat As Decimal
            Dim sDal As Decimal
            Dim MaDatSpolu, DalSpolu, RozdielSpolu, StavKDoBezPS As Decimal
            Dim MaDatSpoluVR, DalSpoluVR, RozdielSpoluVR As Decimal
            Dim MaDatRok, DalRok, RozdielRok As Decimal
            Dim MaDatPoc, DalPoc As Decimal
            Dim KonecnyStavSpolu, KonecnyStavMinRok As Decimal

            'Kriteria vyberu
            'konkretny ucet
            Dim jeSubcriteria_ID As Boolean = False
            Dim jeSubcriteria_Nazov As Boolean = False
            Dim subcriteria As CriteriaOperator
            ' The single-account view filters by the account object itself. Other views filter by
            ' account-number prefix only when a number is entered, so an empty CisloUctu leaves
            ' all accounts in.
            If TypPrehladuHK = eTypPrehladuHK.KonkrétnyÚčet Then
                qdoklady = qdoklady.Where(Function(doklad) doklad.Ucet.Oid = lucet.Oid)
            Else

                If Not String.IsNullOrEmpty(CisloUctu) Then
                    qdoklady = qdoklady.Where(Function(doklad) doklad.Ucet.Ucet.StartsWith(CisloUctu))
                End If
            End If
            ' An empty account number, or one of one or two characters, marks a wide selection:
            ' both flags become true, which fixes debit minus credit as the sign for the whole run
            ' and stops the per-account loop from changing it. With three or more characters, e.g.
            ' "311", the sign is taken from the account types instead.
            If String.IsNullOrEmpty(CisloUctu) Then
                jeSubcriteria_ID = True
            Else
                If CisloUctu.Length < 3 Then
                    jeSubcriteria_ID = True
                End If
            End If
            If jeSubcriteria_ID Then
                jeSubcriteria_Nazov = True
            End If
            ' Each of these check-box filters is independent and adds an AND condition; the X
            ' filter also requires an account to be present.
            If BCheckEditLenSaldokontU.Checked Then
                qdoklady = qdoklady.Where(Function(doklad) doklad.Ucet.Saldo = True)
            End If
            If BCheckEditNiePodsuvahU.Checked Then
                qdoklady = qdoklady.Where(Function(doklad) doklad.Ucet.Typ <> eTypUctu.PODSÚVAHOVÝ)
            End If
            If BCheckEditLenZakazU.Checked Then
                qdoklady = qdoklady.Where(Function(doklad) doklad.Zakazka IsNot Nothing)
            End If
            If BCheckEditLenX.Checked Then
                qdoklady = qdoklady.Where(Function(doklad) doklad.Ucet IsNot Nothing AndAlso doklad.Ucet.OznacX = "X")
            End If
            ' The account-type groups are combined with OR, not AND. CriteriaOperator.Or skips a
            ' Nothing operand, so the first checked box yields just its own condition and each
            ' further box widens it; e.g. Aktiva plus Pasiva gives Typ = AKTÍVNY or Typ = PASÍVNY.
            ' With no box checked the value stays Nothing and no type filter is applied.
            Dim oskupinyuctov As CriteriaOperator = Nothing
            If BCheckEditAktiva.Checked Then
                subcriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Ucet.Typ =?", eTypUctu.AKTÍVNY)
                oskupinyuctov = CriteriaOperator.Or(oskupinyuctov, subcriteria)
            End If
            If BCheckEditNaklady.Checked Then
                subcriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Ucet.Typ =?", eTypUctu.NÁKLADOVÝ)
                oskupinyuctov = CriteriaOperator.Or(oskupinyuctov, subcriteria)
            End If
            If BCheckEditPasiva.Checked Then
                subcriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Ucet.Typ =?", eTypUctu.PASÍVNY)
                oskupinyuctov = CriteriaOperator.Or(oskupinyuctov, subcriteria)
            End If
            If BCheckEditVynosy.Checked Then
                subcriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Ucet.Typ =?", eTypUctu.VÝNOSOVÝ)
                oskupinyuctov = CriteriaOperator.Or(oskupinyuctov, subcriteria)
            End If
            ' HS handling depends on the view. For Skupina, the BezHS box restricts to rows
            ' without HS; otherwise a chosen HS restricts to that HS, and no choice leaves HS
            ' open. For the single-account view, no chosen HS means only rows without HS. Other
            ' views get no HS filter.
            If TypPrehladuHK = eTypPrehladuHK.Skupina Then
                If Not BCheckEditBezHS.Checked Then
                    If DataSpolFun.MaHodnotu(BLookUpEditXpcHS.EditValue) Then
                        qdoklady = qdoklady.Where(Function(doklady) doklady.HS.Oid = CType(BLookUpEditXpcHS.EditValue, Guid))

                    End If
                Else
                    qdoklady = qdoklady.Where(Function(doklady) doklady.HS Is Nothing)

                End If
            Else

                If TypPrehladuHK = eTypPrehladuHK.KonkrétnyÚčet Then
                    If DataSpolFun.MaHodnotu(BLookUpEditXpcHS.EditValue) Then
                        qdoklady = qdoklady.Where(Function(doklady) doklady.HS.Oid = CType(BLookUpEditXpcHS.EditValue, Guid))
                    Else
                        qdoklady = qdoklady.Where(Function(doklady) doklady.HS Is Nothing)
                    End If
                End If

            End If

            ' Appended after all the Where calls, so the OR group is ANDed with the other filters
            ' as one condition.
            If oskupinyuctov IsNot Nothing Then
                qdoklady = qdoklady.AppendWhere(qconverter, oskupinyuctov)
            End If

            ' Sums MinRokRozdiel over every filtered row, across all accounts, as a separate
            ' query.
            BTextEditMinulyRok.EditValue = (From hk In qdoklady Select hk.MinRokRozdiel).Sum

            Dim zostava As String = String.Empty


            ' Gives one result per account Oid, holding the debit and credit sums of each of the
            ' 13 period columns, 00 through 12.
            Dim q = From doklady In (From doklady1 In qdoklady Order By doklady1.Ucet.Oid)
                    Group doklady By doklady.Ucet.Oid Into Group
                    Select Oid, sMadat00 = Group.Sum(Function(doklady) doklady.MaDat00), sDal00 = Group.Sum(Function(doklady) doklady.Dal00),
                        sMadat01 = Group.Sum(Function(doklady) doklady.MaDat01), sDal01 = Group.Sum(Function(doklady) doklady.Dal01),
                        sMadat02 = Group.Sum(Function(doklady) doklady.MaDat02), sDal02 = Group.Sum(Function(doklady) doklady.Dal02),
                        sMadat03 = Group.Sum(Function(doklady) doklady.MaDat03), sDal03 = Group.Sum(Function(doklady) doklady.Dal03),
                        sMadat04 = Group.Sum(Function(doklady) doklady.MaDat04), sDal04 = Group.Sum(Function(doklady) doklady.Dal04),
                        sMadat05 = Group.Sum(Function(doklady) doklady.MaDat05), sDal05 = Group.Sum(Function(doklady) doklady.Dal05),
                        sMadat06 = Group.Sum(Function(doklady) doklady.MaDat06), sDal06 = Group.Sum(Function(doklady) doklady.Dal06),
                        sMadat07 = Group.Sum(Function(doklady) doklady.MaDat07), sDal07 = Group.Sum(Function(doklady) doklady.Dal07),
                        sMadat08 = Group.Sum(Function(doklady) doklady.MaDat08), sDal08 = Group.Sum(Function(doklady) doklady.Dal08),
                        sMadat09 = Group.Sum(Function(doklady) doklady.MaDat09), sDal09 = Group.Sum(Function(doklady) doklady.Dal09),
                        sMadat10 = Group.Sum(Function(doklady) doklady.MaDat10), sDal10 = Group.Sum(Function(doklady) doklady.Dal10),
                        sMadat11 = Group.Sum(Function(doklady) doklady.MaDat11), sDal11 = Group.Sum(Function(doklady) doklady.Dal11),
                        sMadat12 = Group.Sum(Function(doklady) doklady.MaDat12), sDal12 = Group.Sum(Function(doklady) doklady.Dal12)

            Dim q2 = From o In q Select o.sMadat00, o.sDal00, o.sMadat01, o.sDal01, o.sMadat02, o.sDal02, o.sMadat03, o.sDal03, o.sMadat04, o.sDal04, o.sMadat05, o.sDal05, o.sMadat06, o.sDal06,
                    o.sMadat07, o.sDal07, o.sMadat08, o.sDal08,
                    o.sMadat09, o.sDal09, o.sMadat10, o.sDal10, o.sMadat11, o.sDal11 _
                    , o.sMadat12, o.sDal12, o.Oid

            ' The grouped query runs here, once; the loops below work on this list.
            Dim z = q2.ToList

            Dim ucastucet As tUcetAnalytika
            Dim Obdobie As String = String.Empty
            ' A Nothing EditValue converts to False, so debit-only mode is off unless the box
            ' holds True.
            Dim ma As Boolean = CBool(BCheckEditMaDatU.EditValue)
            Dim nn As NapocetHK
            HkDict = New Dictionary(Of Integer, NapocetHK)
            ' When no rows match, the Else branch still creates all 13 entries with their
            ' captions, so the grid always shows periods 0 to 12, with zero amounts.
            If z.Count > 0 Then

                For Each o In z
                    ' Each grouped Oid is loaded as its account, to add the account number and
                    ' name to the tooltip list and to read the account type.
                    ucastucet = Uow.GetObjectByKey(Of tUcetAnalytika)(o.Oid)
                    zostava = zostava & ucastucet.Ucet & " " & ucastucet.Nazov & Chr(13) & Chr(10)

                    ' For a narrow selection the sign follows the account type: AKTÍVNY, NÁKLADOVÝ
                    ' and PODSÚVAHOVÝ accounts use debit minus credit, and the others use credit
                    ' minus debit. The flag is overwritten for each account, so the value that
                    ' reaches the balance pass is the one set by the last account in the list.
                    If Not jeSubcriteria_ID Then
                        If ucastucet.Typ = eTypUctu.AKTÍVNY Or ucastucet.Typ = eTypUctu.NÁKLADOVÝ Or ucastucet.Typ = eTypUctu.PODSÚVAHOVÝ Then
                            jeSubcriteria_Nazov = True
                        Else
                            jeSubcriteria_Nazov = False
                        End If
                    End If
                    ' Period 0 comes first. The Select picks that period's pair of sums for the
                    ' account, and Obdobie is passed with i to DajObdobieNadpis before being
                    ' stored as the entry's caption.
                    For i As Integer = 0 To 12
                        DajObdobieNadpis(Obdobie, i)
                        Select Case i
                            Case 0
                                sMadat = o.sMadat00
                                sDal = o.sDal00
                            Case 1
                                sMadat = o.sMadat01
                                sDal = o.sDal01
                            Case 2
                                sMadat = o.sMadat02
                                sDal = o.sDal02
                            Case 3
                                sMadat = o.sMadat03
                                sDal = o.sDal03
                            Case 4
                                sMadat = o.sMadat04
                                sDal = o.sDal04
                            Case 5
                                sMadat = o.sMadat05
                                sDal = o.sDal05
                            Case 6
                                sMadat = o.sMadat06
                                sDal = o.sDal06
                            Case 7
                                sMadat = o.sMadat07
                                sDal = o.sDal07
                            Case 8
                                sMadat = o.sMadat08
                                sDal = o.sDal08
                            Case 9
                                sMadat = o.sMadat09
                                sDal = o.sDal09
                            Case 10
                                sMadat = o.sMadat10
                                sDal = o.sDal10
                            Case 11
                                sMadat = o.sMadat11
                                sDal = o.sDal11
                            Case 12
                                sMadat = o.sMadat12
                                sDal = o.sDal12

                        End Select

                        ' Entries are created on first use and then accumulated across accounts,
                        ' so each period entry ends up holding the totals of all selected
                        ' accounts.
                        If Not HkDict.ContainsKey(i) Then
                            HkDict.Add(i, New NapocetHK)
                        End If
                        nn = HkDict(i)
                        nn.Obdobie = Obdobie
                        nn.Dal = nn.Dal + sDal
                        nn.MaDat = nn.MaDat + sMadat

                    Next

                Next
            Else
                For i As Integer = 0 To 12
                    DajObdobieNadpis(Obdobie, i)
                    If Not HkDict.ContainsKey(i) Then
                        HkDict.Add(i, New NapocetHK)
                    End If
                    nn = HkDict(i)
                    nn.Obdobie = Obdobie


                Next

            End If


            BTextEditNazUctu.ToolTip = zostava

            ' Second pass over periods 0 to 12, in order. The order matters because each OkStav is
            ' built on the previous one, held in stavpred.
            If HkDict.Count > 0 Then

                Dim nnstav As NapocetHK = Nothing
                Dim stavpred As Decimal
                stavpred = 0

                For i As Integer = 0 To 12
                    nnstav = HkDict(i)
                    ' Rozdiel takes the sign chosen above. In debit-only mode it is replaced by
                    ' the debit sum, and the credit is shown as zero.
                    If jeSubcriteria_Nazov Then
                        nnstav.Rozdiel = nnstav.MaDat - nnstav.Dal
                    Else
                        nnstav.Rozdiel = nnstav.Dal - nnstav.MaDat
                    End If
                    If ma Then
                        nnstav.Rozdiel = nnstav.MaDat
                        nnstav.Dal = 0
                    End If


                    ' This is the running balance. Example on the debit side: period 0 with MaDat
                    ' 100 and Dal 0 gives OkStav 100; period 1 with MaDat 50 and Dal 20 gives
                    ' Rozdiel 30 and OkStav 130.
                    nnstav.OkStav = stavpred + nnstav.Rozdiel

                    ' Totals up to ObdobieDo, using the example above with ObdobieDo = 1: the
                    ' final balance is 130. The -10 row gets MaDat 50, Dal 20, Rozdiel 30 and
                    ' balance 130, because period 0 is left out of those sums but not out of
                    ' OkStav. The -20 row gets 150, 20 and 130, because period 0 is included
                    ' there.
                    If oParamObjekt.ObdobieDo = i Then
                        KonecnyStavSpolu = KonecnyStavSpolu + nnstav.OkStav
                        KonecnyStavMinRok = KonecnyStavMinRok + nnstav.OkStav
                    End If
                    If oParamObjekt.ObdobieDo >= i Then

                        If i > 0 Then
                            MaDatSpolu = MaDatSpolu + nnstav.MaDat
                            DalSpolu = DalSpolu + nnstav.Dal
                            RozdielSpolu = RozdielSpolu + nnstav.Rozdiel
                            If oParamObjekt.ObdobieDo = i Then
                                StavKDoBezPS = StavKDoBezPS + nnstav.OkStav
                            End If
                        End If

                        MaDatSpoluVR = MaDatSpoluVR + nnstav.MaDat
                        DalSpoluVR = DalSpoluVR + nnstav.Dal
                        RozdielSpoluVR = RozdielSpoluVR + nnstav.Rozdiel
                    End If

                    ' Turnover for the range ObdobieOd to ObdobieDo, always without period 0.
                    If i >= oParamObjekt.ObdobieOd And i <= oParamObjekt.ObdobieDo Then
                        If i <> 0 Then
                            MaDatRok += nnstav.MaDat
                            DalRok += nnstav.Dal
                            RozdielRok += nnstav.Rozdiel
                        End If
                    End If
                    ' Taken before period 0's values are blanked below, so the period 0 difference
                    ' still carries into every later running balance.
                    stavpred = nnstav.OkStav

                    If i = 0 Then
                        DalPoc = DalPoc + nnstav.Dal
                        MaDatPoc = MaDatPoc + nnstav.MaDat

                        ' The period 0 row shows only its debit and credit: its difference and
                        ' balance are zeroed and written as empty text, and a blank separator row
                        ' keyed -100 follows it.
                        nnstav.Rozdiel = 0
                        nnstav.OkStav = 0
                    End If

                    If i = 0 Then
                        dtHelper.AddRow(i, nnstav.Obdobie, String.Format(FormatPoliDecimal, nnstav.MaDat), String.Format(FormatPoliDecimal, nnstav.Dal), String.Empty, String.Empty)
                        dtHelper.AddRow(-100, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                    Else
                        dtHelper.AddRow(i, nnstav.Obdobie, String.Format(FormatPoliDecimal, nnstav.MaDat), String.Format(FormatPoliDecimal, nnstav.Dal), String.Format(FormatPoliDecimal, nnstav.Rozdiel), String.Format(FormatPoliDecimal, nnstav.OkStav))
                    End If
                Next

            End If
            ' The dictionary lives only for this call.
            HkDict.Clear()
            HkDict = Nothing

            ' KonecnyStavSpolu and KonecnyStavMinRok hold the same balance at this point. For a
            ' chosen account only the one matching the sign is kept, so the -30 row shows the
            ' balance in the MaDat column for the debit side and in the Dal column for the credit
            ' side. Without an account both are zero.
            If lucet IsNot Nothing Then
                If jeSubcriteria_Nazov Then
                    KonecnyStavMinRok = 0
                Else
                    KonecnyStavSpolu = 0
                End If
            Else
                KonecnyStavMinRok = 0
                KonecnyStavSpolu = 0
            End If
            ' Summary rows use negative keys so they stay apart from period keys 0 to 12; -110,
            ' -120 and -130 are blank separators between them.
            dtHelper.AddRow(-110, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
            dtHelper.AddRow(-10, String.Format(" Stav k obd.{0} (bez PS)", oParamObjekt.ObdobieDoStr), _
                String.Format(FormatPoliDecimal, MaDatSpolu), String.Format(FormatPoliDecimal, DalSpolu), _
                String.Format(FormatPoliDecimal, RozdielSpolu), _
                String.Format(FormatPoliDecimal, StavKDoBezPS))
            dtHelper.AddRow(-20, String.Format(" Ok.stav k obd.{0}", oParamObjekt.ObdobieDoStr), _
                                  String.Format(FormatPoliDecimal, MaDatSpoluVR), String.Format(FormatPoliDecimal, DalSpoluVR), _
                                  String.Format(FormatPoliDecimal, RozdielSpoluVR), String.Empty)
            dtHelper.AddRow(-120, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
            dtHelper.AddRow(-30, " Koncový stav", String.Format(FormatPoliDecimal, KonecnyStavSpolu), _
                                 String.Format(FormatPoliDecimal, KonecnyStavMinRok), String.Empty, String.Empty)
            dtHelper.AddRow(-130, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
            dtHelper.AddRow(-40, String.Format(" Obrat za obd. {0} - {1}", oParamObjekt.ObdobieOdStr, oParamObjekt.ObdobieDoStr), _
                                 String.Format(FormatPoliDecimal, MaDatRok), String.Format(FormatPoliDecimal, DalRok), _
                                 String.Format(FormatPoliDecimal, RozdielRok), String.Empty)
            ' Binding only after all rows are added means the grid shows the finished table.
            Me.GridControl1.DataSource = TableStavy
            Me.GridControl1.Refresh()

        End Sub


    End Class
End Namespace
