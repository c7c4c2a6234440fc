' Loads an economic summary for the selected period and year into the form's calculator editors
' and layout captions. NacitajData opens a unit of work for the shown year and a short-lived
' second one for the year containing today. It then fills today's and the period's sales and
' margin, an optional margin split, receivable and payable balances, cash and bank balances, and
' period VAT. Calendar years filter documents by the date's month, while other years use the
' stored period month or a date range. Both units of work are disposed in Finally blocks; the wait
' cursor is set first and reset last.
Option Compare Text
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class FormEkonomickyPrehlad
    Inherits _frmEditDetail
    ''' <summary>
    ''' Being Async Sub, callers cannot await it, and control returns to them at the first Await
    ''' while the form keeps the wait cursor.
    ''' </summary>
    Public Async Sub NacitajData()
        Me.Cursor = Cursors.WaitCursor

        Me.BarStaticItemNadpis.Caption = Me.OrginalNadpis & String.Format(" {0}/{1}", Me.ObdobieStr, Me.RokStr)
        Me.RefreshBarNadpis()

        Dim r As AppRok = Nothing
        ' TryGetValue leaves r as Nothing when the year key is missing, so the current ROT year is
        ' used instead only when its Rok matches RokStr.
        Me.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(Me.RokStr, r)
        If r Is Nothing AndAlso Me.AplikaciaData.ROT.AppRok.Rok = Me.RokStr Then
            r = Me.AplikaciaData.ROT.AppRok
        End If

        Dim CurrentUOW As UnitOfWorkEcoSun
        ' r = Nothing aby som hned nechodil do else vetvy a to ich new Exception spravi
        ' ak naraz zmenim jeKalendarny na false
        If r IsNot Nothing AndAlso Not r.JeKalendarny Then
            ' The non-calendar branch passes the year as a string, while the else branch converts
            ' RokStr with CInt, so RokStr must be numeric whenever r is missing or calendar-based.
            CurrentUOW = Ecosun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.AplikaciaData, Me.RokStr, eAplikaciaTyp.EcosunASP, "1")
        Else
            CurrentUOW = Ecosun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.AplikaciaData, CInt(Me.RokStr), eAplikaciaTyp.EcosunASP, "1")
        End If

        Try

            Dim UOWDnes As UnitOfWorkEcoSun
            ' The choice uses the calendar flag of the opened unit of work's year, not of r.
            If CurrentUOW.AplikaciaData.ROT.AppRok.JeKalendarny Then
                UOWDnes = Ecosun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.AplikaciaData, Today.Year, eAplikaciaTyp.EcosunASP, "1")
            Else
                ' When no configured year covers today, the shown year is used, so "today" figures
                ' then come from that year's data.
                Dim rokDnes As AppRok = Me.AplikaciaData.ROTDict.RokPreDatum(Today)
                If rokDnes Is Nothing Then
                    rokDnes = CurrentUOW.AplikaciaData.ROT.AppRok
                End If
                UOWDnes = Ecosun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.AplikaciaData, rokDnes.Rok, eAplikaciaTyp.EcosunASP, "1")
            End If

            Dim trzba As Decimal
            Dim marza As Decimal
            Try
                If CurrentUOW.AplikaciaDataEcosun.SpolocneAppDataEcoSun.Abse Then
                    ' The first argument is today's unit of work with period 0; the monthly call
                    ' below swaps in CurrentUOW and the period, so both figures come from one
                    ' helper.
                    Dim r1 As System.ValueTuple(Of Decimal, Decimal) = Await Me.DajTrzbyAMarzuAbse(UOWDnes, Nothing, 0)
                    trzba = r1.Item1
                    marza = r1.Item2
                Else
                    ' Sales and margin are two separate database sums over documents whose date
                    ' part equals today.
                    trzba = Await (From t In UOWDnes.Query(Of tDokladVE)() Where t.Datum.Date = Today).SumAsync(Function(x) x.TrzbaBezDPH)
                    marza = Await (From t In UOWDnes.Query(Of tDokladVE)() Where t.Datum.Date = Today).SumAsync(Function(x) x.Marza)
                End If
                Me.BCalcEditTrzbaDnes.EditValue = trzba
                Me.BCalcEditMarzaDnes.EditValue = marza
            Finally
                ' Today's unit of work is released right after its two figures, so every later
                ' query runs only on CurrentUOW.
                UOWDnes?.Dispose()
            End Try

            If CurrentUOW.AplikaciaDataEcosun.SpolocneAppDataEcoSun.Pelmevex Then

                Dim marzadlpelmevex As Decimal
                Dim marzapokpelmevex As Decimal
                If CurrentUOW.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    ' Only DL documents count. Movement codes 202 to 204 inclusive go to the
                    ' cash-register margin and every other code to the delivery-note margin, so
                    ' the two sums together give all DL MarzaFA for the period; for example code
                    ' 203 lands in the first and 205 in the second.
                    marzapokpelmevex = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.Datum.Month = Me.Obdobie And t.DL And t.Typ.TypPohybu.Kod >= 202 And t.Typ.TypPohybu.Kod <= 204).SumAsync(Function(x) x.MarzaFA)
                    marzadlpelmevex = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.Datum.Month = Me.Obdobie And t.DL And (t.Typ.TypPohybu.Kod < 202 Or t.Typ.TypPohybu.Kod > 204)).SumAsync(Function(x) x.MarzaFA)


                Else


                    ' Non-calendar years filter on ObdobieMesiac because the period number need
                    ' not equal the calendar month of the document date.
                    marzapokpelmevex = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.ObdobieMesiac = Me.Obdobie And t.DL And t.Typ.TypPohybu.Kod >= 202 And t.Typ.TypPohybu.Kod <= 204).SumAsync(Function(x) x.MarzaFA)
                    marzadlpelmevex = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.ObdobieMesiac = Me.Obdobie And t.DL And (t.Typ.TypPohybu.Kod < 202 Or t.Typ.TypPohybu.Kod > 204)).SumAsync(Function(x) x.MarzaFA)


                End If
                Me.BCalcEditMarzaDLPelmevex.EditValue = marzadlpelmevex
                Me.BCalcEditMarzaPokPelmevex.EditValue = marzapokpelmevex
                Me.layMarzaDLPelmevex.Text = String.Format("Marža DL za {0}/{1}", Me.ObdobieStr, Me.RokStr)
                Me.layMarzaPokPelmevex.Text = String.Format("Marža pokladňa za {0}/{1}", Me.ObdobieStr, Me.RokStr)


            End If


            Dim trzbaMesiac As Decimal
            Dim marzaMesiac As Decimal
            If CurrentUOW.AplikaciaDataEcosun.SpolocneAppDataEcoSun.Abse Then
                ' In the Abse case the period totals come from the helper instead of the tDokladVE
                ' queries below.
                Dim r1 As System.ValueTuple(Of Decimal, Decimal) = Await Me.DajTrzbyAMarzuAbse(Nothing, CurrentUOW, Me.Obdobie)
                trzbaMesiac = r1.Item1
                marzaMesiac = r1.Item2
            Else
                If CurrentUOW.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    trzbaMesiac = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.Datum.Month = Me.Obdobie).SumAsync(Function(x) x.TrzbaBezDPH)

                    marzaMesiac = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.Datum.Month = Me.Obdobie).SumAsync(Function(x) x.Marza)
                Else
                    trzbaMesiac = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.ObdobieMesiac = Me.Obdobie).SumAsync(Function(x) x.TrzbaBezDPH)

                    marzaMesiac = Await (From t In CurrentUOW.Query(Of tDokladVE)() Where t.ObdobieMesiac = Me.Obdobie).SumAsync(Function(x) x.Marza)
                End If
            End If

            Me.BCalcEditTrzbaMesiac.EditValue = trzbaMesiac
            Me.BCalcEditMarzaMesiac.EditValue = marzaMesiac
            Me.layMarzaMesiac.Text = String.Format("Marža bez DPH za {0}/{1}", Me.ObdobieStr, Me.RokStr)
            Me.layTrzbaMesiac.Text = String.Format("Tržba bez DPH za {0}/{1}", Me.ObdobieStr, Me.RokStr)

            ' A zero sales total shows 0 percent instead of dividing by zero; margin 25 on sales
            ' 200 gives 12.5.
            Me.BCalcEditPercMarzeDnes.EditValue = If(trzba = 0, 0, marza / trzba * 100)
            Me.BCalcEditPercMarzeMesiac.EditValue = If(trzbaMesiac = 0, 0, marzaMesiac / trzbaMesiac * 100)

            ' Each balance sums Rozdiel for one Agenda and Typ pair, and its overdue counterpart
            ' adds the PoSplatnosti filter. Receivables use positive pairs (1/1, 6/1, 2/2) and
            ' payables the negated ones (-1/-1, -6/-1, -2/-2).
            Dim pohladavky As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = 1 And CInt(t.Typ) = 1).SumAsync(Function(x) x.Rozdiel)
            Dim poPlaneneFA As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = 1 And CInt(t.Typ) = 1 And t.PoSplatnosti).SumAsync(Function(x) x.Rozdiel)
            Dim pohladavkyIne As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = 6 And CInt(t.Typ) = 1).SumAsync(Function(x) x.Rozdiel)
            Dim poPlaneneIne As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = 6 And CInt(t.Typ) = 1 And t.PoSplatnosti).SumAsync(Function(x) x.Rozdiel)
            Dim pohladavkyPF As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = 2 And CInt(t.Typ) = 2).SumAsync(Function(x) x.Rozdiel)
            Dim poPlanenePF As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = 2 And CInt(t.Typ) = 2 And t.PoSplatnosti).SumAsync(Function(x) x.Rozdiel)

            Dim zavazkyFA As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = -1 And CInt(t.Typ) = -1).SumAsync(Function(x) x.Rozdiel)
            Dim zavazkyPoFA As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = -1 And CInt(t.Typ) = -1 And t.PoSplatnosti).SumAsync(Function(x) x.Rozdiel)
            Dim zavazkyIne As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = -6 And CInt(t.Typ) = -1).SumAsync(Function(x) x.Rozdiel)
            Dim zavazkyPoIne As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = -6 And CInt(t.Typ) = -1 And t.PoSplatnosti).SumAsync(Function(x) x.Rozdiel)
            Dim zavazkyPF As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = -2 And CInt(t.Typ) = -2).SumAsync(Function(x) x.Rozdiel)
            Dim zavazkyPoPF As Decimal = Await (From t In CurrentUOW.Query(Of tSaldo)() Where CInt(t.Agenda) = -2 And CInt(t.Typ) = -2 And t.PoSplatnosti).SumAsync(Function(x) x.Rozdiel)
            Me.BCalcEditPohladavkyFA.EditValue = pohladavky
            Me.BCalcEditPohladavkyPoSplatnostiFA.EditValue = poPlaneneFA
            Me.BCalcEditPohladavkyIne.EditValue = pohladavkyIne
            Me.BCalcEditPohladavkyPoSplatnostiIne.EditValue = poPlaneneIne
            Me.BCalcEditPohladavkyPF.EditValue = pohladavkyPF
            Me.BCalcEditPohladavkyPoSplatnostiPF.EditValue = poPlanenePF

            Me.BCalcEditZavazkyFA.EditValue = zavazkyFA
            Me.BCalcEditZavazkyPoSplatnostiFA.EditValue = zavazkyPoFA
            Me.BCalcEditZavazkyIne.EditValue = zavazkyIne
            Me.BCalcEditZavazkyPoSplatnostiIne.EditValue = zavazkyPoIne
            Me.BCalcEditZavazkyPF.EditValue = zavazkyPF
            Me.BCalcEditZavazkyPoSplatnostiPF.EditValue = zavazkyPoPF

            ' The cash balance is all receipts minus expenses, added below to the summed opening
            ' balances of all cash registers; opening 100, receipts 50 and expenses 30 show 120.
            Dim stavPokladna As Decimal = Await (From t In CurrentUOW.Query(Of tPokladnicnyDoklad)() Select t).SumAsync(Function(x) x.Prijem - x.Vydaj)

            Dim stavPokladnaK As Decimal = Await (From t In CurrentUOW.Query(Of tPokladna)() Select t).SumAsync(Function(x) x.PocStav)

            ' Kredit and Debet are added as stored, and the bank total then includes the summed
            ' opening balances of all banks.
            Dim stavBanka As Decimal = Await (From t In CurrentUOW.Query(Of tBankovyDoklad)() Select t).SumAsync(Function(x) x.Kredit + x.Debet)

            Dim stavBankyK As Decimal = Await (From t In CurrentUOW.Query(Of tBanka)() Select t).SumAsync(Function(x) x.PocStav)

            Me.BCalcEditPokladne.EditValue = stavPokladnaK + stavPokladna

            Me.BCalcEditBanky.EditValue = stavBankyK + stavBanka

            Dim dphsum As Decimal
            If CurrentUOW.AplikaciaData.ROT.AppRok.JeKalendarny Then
                ' For calendar years VAT is matched by the report date's month only, within the
                ' year this unit of work reads.
                dphsum = Await (From t In CurrentUOW.Query(Of tDph)() Where t.DatumVykaz.Month = Me.Obdobie).SumAsync(Function(x) x.OdvodDPH)
            Else
                Dim zaciatok = CurrentUOW.AplikaciaData.ROT.AppRok.ZaciatokObdobia(Me.Obdobie)
                Dim koniec = CurrentUOW.AplikaciaData.ROT.AppRok.KoniecObdobia(Me.Obdobie)
                ' The upper bound is the day after KoniecObdobia, taken as exclusive, so a report
                ' stamped at any time on the last day of the period still counts.
                dphsum = Await (From t In CurrentUOW.Query(Of tDph)() Where t.DatumVykaz >= zaciatok AndAlso t.DatumVykaz < koniec.AddDays(1)).SumAsync(Function(x) x.OdvodDPH)
            End If

            Me.BCalcEditDPH.EditValue = dphsum
            Me.layDPH.Text = String.Format("DPH za {0}/{1}", Me.ObdobieStr, Me.RokStr)

        Finally
            ' CurrentUOW is disposed even when a query throws.
            CurrentUOW?.Dispose()

        End Try

        Me.Cursor = Cursors.Default


    End Sub

End Class
