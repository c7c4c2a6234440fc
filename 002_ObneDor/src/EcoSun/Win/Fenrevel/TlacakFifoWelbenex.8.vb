' Builds temporary FIFO tables for one processing year inside a UnitOfWorkSun and then matches
' issues against receipts. The PrepocetFifoV* methods copy tPolFS lines into tPomFifoV rows,
' taking their quantity from Vydaj. The PrepocetFifoP* methods copy them into tPomFifoP rows,
' taking their quantity from Prijem. PrepocetFifoF reads those rows back from RokUow, so it can
' only match rows the copy methods have already committed. It walks the issues oldest first and
' writes tPomFifoF rows that pair each issue with the receipts it used. The shared state is each
' receipt's Kusy_f consumed counter, committed after every step so that later issues see what
' earlier ones took.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Utils

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Print settings for the FIFO overview, each held as an enum value: the sort order, the JKPOV
    ''' option and the report variant.
    ''' </summary>
    Public Class NastavenieTlaceFifoPrehladu
        Public Property Triedenie As eFifoTriedenie
        Public Property TlacitJKPOV As eFifoJkpov
        Public Property TypZostavy As eFifoZostava
    End Class

    ''' <summary>
    ''' Turns each tPolFS line into a new tPomFifoV attached to RokUow, then commits. The quantity
    ''' comes from Vydaj, and the movement type text has "FSV" removed. PrepocetFifoVEdobr and
    ''' PrepocetFifoVI use exactly the same mapping.
    ''' </summary>
    Private Shared Sub PrepocetFifoVEfakt(parFifoVE As List(Of tPolFS), nDesatiny As Integer, rok As String, RokUow As UnitOfWorkSun)
        ' ToList forces the lazy Select to run for every line; without it no tPomFifoV would be
        ' constructed before the commit. The objects reach the database because they are created
        ' in RokUow's session, not because of the list.
        Dim lstFifoV As List(Of tPomFifoV) = parFifoVE.Select(Function(x) New tPomFifoV(RokUow) With {
                                                                                            .Datum = x.DokladFS.Datum,
                                                                                            .Num2 = x.ON2,
                                                                                            .Cisdok = x.DokladFS.Cislo,
                                                                                            .Cisdok1 = x.DokladFS.CisloFa,
                                                                                            .Cmat = x.SkladKarta.Katalog.Cislo,
                                                                                            .CenaBez = x.Cena,
                                                                                            .CenaUct = x.CenaUctovna,
                                                                                            .Jkpov = x.Katalog.JKPOV,
                                                                                            .Kusy = x.Vydaj,
                                                                                            .Nazov = x.SkladKarta.Katalog.Nazov,
                                                                                            .Sklad = x.SkladKarta.Sklad.Cislo,
                                                                                            .Tpoh = Replace(x.DokladFS.Tpoh.ToString, "FSV", ""),
                                                                                            .RokSpracovania = nDesatiny,
                                                                        .RokFifo = rok
                                                                     }).ToList
        ' One commit persists every row created above; an empty input list adds no rows.
        RokUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Same field mapping as PrepocetFifoVEfakt, applied to a different list of issue lines.
    ''' </summary>
    Private Shared Sub PrepocetFifoVEdobr(parFifoVE As List(Of tPolFS), nDesatiny As Integer, rok As String, RokUow As UnitOfWorkSun)

        Dim lstFifoV As List(Of tPomFifoV) = parFifoVE.Select(Function(x) New tPomFifoV(RokUow) With {
                                                                                            .Datum = x.DokladFS.Datum,
                                                                                            .Num2 = x.ON2,
                                                                                            .Cisdok = x.DokladFS.Cislo,
                                                                                            .Cisdok1 = x.DokladFS.CisloFa,
                                                                                            .Cmat = x.SkladKarta.Katalog.Cislo,
                                                                                            .CenaBez = x.Cena,
                                                                                            .CenaUct = x.CenaUctovna,
                                                                                            .Jkpov = x.Katalog.JKPOV,
                                                                                            .Kusy = x.Vydaj,
                                                                                            .Nazov = x.SkladKarta.Katalog.Nazov,
                                                                                            .Sklad = x.SkladKarta.Sklad.Cislo,
                                                                                            .Tpoh = Replace(x.DokladFS.Tpoh.ToString, "FSV", ""),
                                                                                            .RokSpracovania = nDesatiny,
                                                                        .RokFifo = rok
                                                                     }).ToList
        RokUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Same field mapping as PrepocetFifoVEfakt, applied to a different list of issue lines.
    ''' </summary>
    Private Shared Sub PrepocetFifoVI(parFifoVI As List(Of tPolFS), nDesatiny As Integer, rok As String, RokUow As UnitOfWorkSun)

        Dim lstFifoV As List(Of tPomFifoV) = parFifoVI.Select(Function(x) New tPomFifoV(RokUow) With {
                                                                                            .Datum = x.DokladFS.Datum,
                                                                                            .Num2 = x.ON2,
                                                                                            .Cisdok = x.DokladFS.Cislo,
                                                                                            .Cisdok1 = x.DokladFS.CisloFa,
                                                                                            .Cmat = x.SkladKarta.Katalog.Cislo,
                                                                                            .CenaBez = x.Cena,
                                                                                            .CenaUct = x.CenaUctovna,
                                                                                            .Jkpov = x.Katalog.JKPOV,
                                                                                            .Kusy = x.Vydaj,
                                                                                            .Nazov = x.SkladKarta.Katalog.Nazov,
                                                                                            .Sklad = x.SkladKarta.Sklad.Cislo,
                                                                                            .Tpoh = Replace(x.DokladFS.Tpoh.ToString, "FSV", ""),
                                                                                            .RokSpracovania = nDesatiny,
                                                                        .RokFifo = rok
                                                                     }).ToList
        RokUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Turns tPolFS receipt lines into tPomFifoP rows with Kusy_p taken from Prijem. Num1 is the
    ''' pack size Balenie and Num2 is Prijem × Balenie; for example, 3 received in packs of 5 gives
    ''' Num1 5 and Num2 15. Kusy_f is not set here.
    ''' </summary>
    Private Shared Sub PrepocetFifoPE(parFifoPE As List(Of tPolFS), nDesatiny As Integer, rok As String, RokUow As UnitOfWorkSun)
        Dim lstFifoP As List(Of tPomFifoP)

        ' Unlike the issue mapping, Tpoh keeps its full value. TpohProti is blanked, and
        ' Cmat_dielec repeats the catalog number.
        lstFifoP = parFifoPE.Select(Function(x) New tPomFifoP(RokUow) With {.Datum = x.DokladFS.Datum,
                                                                .Num1 = x.Balenie,
                                                                .Num2 = x.Prijem * x.Balenie,
                                                                .Cisdok = x.DokladFS.Cislo,
                                                                .Cisdok1 = x.DokladFS.CisloFa,
                                                                .Cmat = x.SkladKarta.Katalog.Cislo,
                                                                .CenaBez = x.Cena,
                                                                .CenaUct = x.CenaUctovna,
                                                                .Jkpov = x.Katalog.JKPOV,
                                                                .Kusy_p = x.Prijem,
                                                                .Nazov = x.SkladKarta.Katalog.Nazov,
                                                                .Sklad = x.SkladKarta.Sklad.Cislo,
                                                                .Tpoh = x.DokladFS.Tpoh,
                                                                .RokSpracovania = nDesatiny,
                                                                .TpohProti = "",
                                                                 .HS_Ax = x.DokladFS.Typ.Kod,
                                                                .Cmat_dielec = x.SkladKarta.Katalog.Cislo,
                                                                .RokFifo = rok}
                                                                ).ToList

        RokUow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Same mapping as PrepocetFifoPE with the multiplication order swapped, but TpohProti and
    ''' Cmat_dielec are left unset.
    ''' </summary>
    Private Shared Sub PrepocetFifoPI(parFifoPI As List(Of tPolFS), nDesatiny As Integer, rok As String, RokUow As UnitOfWorkSun)
        Dim lstFifoP As List(Of tPomFifoP)

        lstFifoP = parFifoPI.Select(Function(x) New tPomFifoP(RokUow) With {.Datum = x.DokladFS.Datum,
                                                                .Num1 = x.Balenie,
                                                                .Num2 = x.Balenie * x.Prijem,
                                                                .Cisdok = x.DokladFS.Cislo,
                                                                   .Cisdok1 = x.DokladFS.CisloFa,
                                                                    .Cmat = x.SkladKarta.Katalog.Cislo,
                                                                    .CenaBez = x.Cena,
                                                                    .CenaUct = x.CenaUctovna,
                                                                    .Jkpov = x.Katalog.JKPOV,
                                                                    .Kusy_p = x.Prijem,
                                                                    .Nazov = x.SkladKarta.Katalog.Nazov,
                                                                    .Sklad = x.SkladKarta.Sklad.Cislo,
                                                                    .Tpoh = x.DokladFS.Tpoh,
                                                                    .RokSpracovania = nDesatiny,
                                                                    .HS_Ax = x.DokladFS.Typ.Kod,
                                                                    .RokFifo = rok}
                                                                ).ToList


        RokUow.CommitChanges()

    End Sub


    ''' <summary>
    ''' FIFO allocation pass for one year. Each issue of a material takes quantity from that
    ''' material's receipts in date order and raises each receipt's Kusy_f. Every piece taken
    ''' produces a tPomFifoF row via VytvorFifofZVydaja. Issues with no receipt at all get a "Chýba
    ''' Pr" marker row instead.
    ''' </summary>
    Private Shared Sub PrepocetFifoF(nDesatiny As Integer, rok As String, RokUow As UnitOfWorkSun)

        Dim lstFifoV As List(Of tPomFifoV)
        Dim cisloSpracovanej As Integer = 0

        ' The issues are loaded once and sorted by date, so earlier issues consume receipts before
        ' later ones; this ordering is what makes the allocation first-in-first-out.
        lstFifoV = RokUow.Query(Of tPomFifoV).Where(Function(x) x.RokSpracovania = rok).OrderBy(Function(x) x.Datum).ToList


        ' Starts progress reporting with the total number of issues as text.
        AplikaciaWin.AktualizujProgress("", String.Empty, lstFifoV.Count.ToString, -1)


        For Each FifoVE In lstFifoV
            ' A separate tPomFifoF is written only when Kusy_xmj2 is non-zero. Its Kusy expression
            ' clamps a negative difference to 0.
            If FifoVE.Kusy_xmj2 <> 0 Then

                Dim VzniklyfFifov As New tPomFifoF(RokUow) With
                        {.RokSpracovania = FifoVE.RokSpracovania,
                         .Cmat = FifoVE.Cmat,
                         .Nazov = FifoVE.Nazov,
                         .Jkpov = FifoVE.Jkpov,
                         .Sklad = FifoVE.Sklad,
                         .Tpoh = FifoVE.Tpoh,
                         .CenaBez = Math.Round(FifoVE.CenaBez, nDesatiny, MidpointRounding.AwayFromZero),
                         .Cisdok = FifoVE.Cisdok,
                         .Cisdok1 = FifoVE.Cisdok1,
                         .Datum = FifoVE.Datum,
                         .Kusy_p = FifoVE.Kusy_p,
                         .Kusy = If(.Kusy - .Kusy_xmj2 < 0, 0, .Kusy - .Kusy_xmj2),
                         .Num1 = FifoVE.Num1,
                         .Num2 = FifoVE.Num2
                        }
                RokUow.CommitChanges()
            End If


            cisloSpracovanej += 1

            ' Reports progress as processed count over total, together with the material being
            ' handled.
            AplikaciaWin.AktualizujProgress($"FifoV-{rok} {cisloSpracovanej}/{lstFifoV.Count}: Cmat {FifoVE.Cmat}   ", String.Empty, String.Empty, cisloSpracovanej, False)

            ' Only checks whether any receipt exists for this material; the receipts themselves
            ' are queried again below, in FIFO order.
            Dim objFifoP = RokUow.FindObject(Of tPomFifoP)(CriteriaOperator.Parse($"{NameOf(tPomFifoP.Cmat)}= ? ", FifoVE.Cmat))
            ' fifoVeKusy is the quantity still to allocate. scatterFifoV is the amount still open
            ' before the current receipt is used, which becomes Kusy of the final partial row.
            Dim fifoVeKusy As Decimal = FifoVE.Kusy
            Dim scatterFifoV As Decimal = FifoVE.Kusy
            Dim fifoMax As Decimal
            If Not objFifoP Is Nothing Then


                ' For a negative issue, a correcting "ST" receipt of the same size is created. No
                ' allocation happens for it, because the loop below exits at once when fifoVeKusy
                ' <= 0. The new receipt can be consumed by later issues of the material.
                If fifoVeKusy < 0 Then
                    ZalozFifopZoZapornehoFifov(FifoVE, RokUow)
                End If

                fifoMax = 0
                ' Receipts for the material are sorted by date, with ties broken by Tpoh, Cisdok1
                ' and Cisdok; ordering by Cmat has no effect because of the filter. ToList
                ' snapshots the list before any Kusy_f changes.
                For Each itemFifoP In RokUow.Query(Of tPomFifoP).Where(Function(x) x.Cmat = FifoVE.Cmat).OrderBy(Function(x) x.Cmat).ThenBy(Function(x) x.Datum).ThenBy(Function(x) x.Tpoh).ThenBy(Function(x) x.Cisdok1).ThenBy(Function(x) x.Cisdok).ToList
                    If fifoVeKusy <= 0 Then Exit For                '' posledny je plusovy ale nie uplne zjedol 
                    ' Quantity this receipt still has available.
                    fifoMax = itemFifoP.Kusy_p - itemFifoP.Kusy_f
                    If fifoMax > 0 Then
                        ' The receipt holds more than is still needed, so only part of it is taken
                        ' and the issue is finished. For example, an issue of 10 against receipts
                        ' with 4 and 8 free takes all 4 from the first receipt. It then takes 6 of
                        ' the 8 here, leaving Kusy_f of the second receipt 6 higher.
                        If fifoMax > fifoVeKusy Then  '' toto je posledny zapis mox < kusyVE
                            itemFifoP.Kusy_f += fifoVeKusy
                            fifoVeKusy = 0
                            VytvorFifofZVydaja(FifoVE, itemFifoP, 1, fifoMax, scatterFifoV, RokUow)
                            RokUow.CommitChanges()
                            Exit For
                        Else
                            ' The receipt is used up in full; an exact match (fifoMax =
                            ' fifoVeKusy) also lands here and ends at the check after the If.
                            itemFifoP.Kusy_f += fifoMax
                            fifoVeKusy -= fifoMax
                            VytvorFifofZVydaja(FifoVE, itemFifoP, 2, fifoMax, scatterFifoV, RokUow)
                            ' Carries the open remainder forward so the next partial row gets the
                            ' right Kusy.
                            scatterFifoV = fifoVeKusy
                            RokUow.CommitChanges()
                        End If
                    Else
                        ' Receipts that are already used up are skipped. If every receipt runs out
                        ' first, the loop ends with fifoVeKusy still positive.
                        Continue For
                    End If
                    If fifoVeKusy = 0 Then Exit For
                Next
            Else
                ' No receipt exists for the material. The row records the unallocated quantity as
                ' text in CisdokProtiS and the marker "Chýba Pr" in Cisdok1ProtiS, with CenaUct 0.
                Dim objFitopF As New tPomFifoF(RokUow) With
                            {.RokSpracovania = FifoVE.RokSpracovania,
                             .Cmat = FifoVE.Cmat,
                             .Nazov = FifoVE.Nazov,
                             .Jkpov = FifoVE.Jkpov,
                             .Sklad = FifoVE.Sklad,
                             .Tpoh = FifoVE.Tpoh,
                             .Kusy = FifoVE.Kusy,
                             .Kusy_p = FifoVE.Kusy_p,
                             .CenaBez = Math.Round(FifoVE.CenaBez, 2, MidpointRounding.AwayFromZero),
                             .CenaUct = 0,
                             .Cisdok = FifoVE.Cisdok,
                             .Cisdok1 = FifoVE.Cisdok1,
                             .Datum = FifoVE.Datum,
                             .Num1 = FifoVE.Num1,
                             .Num2 = FifoVE.Num2,
                             .TpohProti = "",
                             .Dat_vrat = Nothing,
                             .CisdokProtiS = fifoVeKusy.ToString,
                             .Cisdok1ProtiS = "Chýba Pr"
                            }
                RokUow.CommitChanges()
            End If
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False)
    End Sub

    ''' <summary>
    ''' Handles a negative issue quantity by writing two rows and committing them together.
    ''' </summary>
    Private Shared Sub ZalozFifopZoZapornehoFifov(ve As tPomFifoV, RokUow As UnitOfWorkSun)

        ' First row: an "ST" receipt whose Kusy_p is the absolute issue quantity, so later issues
        ' of the material have something to consume. Num1 copies the issue's Num2 here.
        Dim fifoP = New tPomFifoP(RokUow) With
                {.RokSpracovania = ve.RokSpracovania,
                 .Cmat = ve.Cmat,
                 .Nazov = ve.Nazov,
                 .Jkpov = ve.Jkpov,
                 .Sklad = ve.Sklad,
                 .Tpoh = "ST",         '' prijem na sklad pre opravu
                 .Kusy_p = Math.Abs(ve.Kusy),
                 .CenaBez = Math.Round(ve.CenaBez, 2, MidpointRounding.AwayFromZero),
                 .Cisdok = ve.Cisdok,
                 .Cisdok1 = ve.Cisdok1,
                 .Datum = ve.Datum,
                 .Num1 = ve.Num2,
                 .Num2 = ve.Num2
                }

        ' Second row: a tPomFifoF that keeps the negative Kusy and is marked "Zapor" in
        ' Cisdok1ProtiS, with zero counterpart document numbers.
        Dim fifoF = New tPomFifoF(RokUow) With
                {.RokSpracovania = ve.RokSpracovania,
                 .Cmat = ve.Cmat,
                 .Nazov = ve.Nazov,
                 .Jkpov = ve.Jkpov,
                 .Sklad = ve.Sklad,
                 .Tpoh = ve.Tpoh,
                 .Kusy = ve.Kusy,
                 .Kusy_p = ve.Kusy_p,
                 .CenaBez = Math.Round(ve.CenaBez, 2, MidpointRounding.AwayFromZero),
                 .Cisdok = ve.Cisdok,
                 .Cisdok1 = ve.Cisdok1,
                 .Datum = ve.Datum,
                 .Num1 = 0,
                 .Num2 = ve.Num2,
                 .CenaUct = 0,
                 .TpohProti = "",
                 .Dat_vrat = Nothing,
                 .CisdokProti = 0,
                 .Cisdok1Proti = 0,
                 .Cisdok1ProtiS = "Zapor"
                }

        RokUow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Builds one tPomFifoF for the part of issue ve covered by receipt pe. It does not commit; the
    ''' caller commits right after the call.
    ''' </summary>
    Private Shared Sub VytvorFifofZVydaja(ve As tPomFifoV, pe As tPomFifoP, ako As Integer, mozem As Decimal, scatterV As Decimal, RokUow As UnitOfWorkSun)
        Dim VzniklyfFifov As New tPomFifoF(RokUow) With
                        {.RokSpracovania = ve.RokSpracovania,
                         .Tpoh = ve.Tpoh,
                         .Cmat = ve.Cmat,
                         .Nazov = ve.Nazov,
                         .Jkpov = ve.Jkpov,
                         .Sklad = ve.Sklad,
                         .Cisdok = ve.Cisdok,
                         .Cisdok1 = ve.Cisdok1,
                         .Datum = ve.Datum,
                         .Kusy_p = ve.Kusy_p,
                         .Kusy_f = ve.Kusy_f,
                         .Hs_ax = ve.Hs_ax,
                         .Num1 = ve.Num1,
                         .Num2 = ve.Num2,
                         .CenaBez = Math.Round(ve.CenaBez, 2, MidpointRounding.AwayFromZero)
                        }


        ' ako 1 is the final, partial take and stores scatterV, the quantity still open before
        ' this receipt. Any other value stores mozem, the whole free amount of the receipt.
        If ako = 1 Then
            VzniklyfFifov.Kusy = ve.Kusy
            VzniklyfFifov.Kusy = scatterV
        Else
            VzniklyfFifov.Kusy = mozem
        End If
        ' Counterpart fields all come from the receipt: its type, date, year as RokFifo, its
        ' document numbers both numeric and as text, and its Hs_ax in Zaz_sz.
        VzniklyfFifov.TpohProti = pe.Tpoh
        VzniklyfFifov.Dat_vrat = pe.Datum
        VzniklyfFifov.RokFifo = pe.Datum.Year.ToString
        VzniklyfFifov.CisdokProti = pe.Cisdok
        VzniklyfFifov.CisdokProtiS = pe.Cisdok.ToString
        VzniklyfFifov.Cisdok1Proti = pe.Cisdok1
        VzniklyfFifov.Cisdok1ProtiS = pe.Cisdok1.ToString
        VzniklyfFifov.Zaz_sz = pe.Hs_ax
        ' The issue's accounting price is the receipt's CenaBez rounded to 2 places.
        VzniklyfFifov.CenaUct = Math.Round(pe.CenaBez, 2, MidpointRounding.AwayFromZero)
        ' For "PE" receipts only (case-insensitive under Option Compare Text), Num1 becomes a
        ' per-piece value. Each part is rounded separately: Num1 5, Num2 15 and Kusy_p 3 give 1.67
        ' + 5.00 = 6.67. The Kusy_p check prevents division by zero.
        If pe.Kusy_p <> 0 And pe.Tpoh = "PE" Then   '' len pre prijem v baleni
            VzniklyfFifov.Num1 = Math.Round(pe.Num1 / pe.Kusy_p, 2, MidpointRounding.AwayFromZero) + Math.Round(pe.Num2 / pe.Kusy_p, 2, MidpointRounding.AwayFromZero)   '' lebo inak je to za chybne balenie
        End If
    End Sub

End Class
End Namespace
