' Computes a month's tax overview for the application's current year from that month's payroll
' calculation rows and returns it as a 26-slot decimal array indexed by the R constants. Amounts
' carried from the previous month's saved tPamMesacnyPrehlad record feed this month's figures.
' This month's record is loaded or created in a second unit of work, so it can be committed or
' dropped without touching the form's own unit of work. The calling form supplies that unit of
' work, the quarter checkboxes and the amount editors, and gets the last remittance date back
' through in_PoslednyOdvod. If the previous month was never saved, its carries add nothing (CDec
' of Nothing is 0), so results depend on saving months in order.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Pam

Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam


    ''' <summary>
    ''' Vypocita mesacny prehlad a zobrazi ho na formulari
    ''' </summary>
    Public Function VypocitajMesacnyPrehlad(ByRef in_Me As TlacakELDP, ByVal in_Ulozit As Boolean, ByVal in_Mesiac As Integer, ByVal in_DanoveNedoplatky As Decimal, ByVal in_OdvedenePreddavky As Decimal, ByRef in_PoslednyOdvod As Date) As Decimal()

        Dim uow                                 As UnitOfWorkSelneRix
        ' New Decimal(25) gives indices 0 to 25; any slot not written stays 0, and all of them do
        ' when the month has no payroll rows.
        Dim vys                                 As Decimal() = New Decimal(25) {}

        ' Named slot indices into vys, so R5 is vys(5).
        Dim R0									As Integer = 0
        Dim R1									As Integer = 1
        Dim R2									As Integer = 2
        Dim R3									As Integer = 3
        Dim R4									As Integer = 4
        Dim R5									As Integer = 5
        Dim R6									As Integer = 6
        Dim R7									As Integer = 7
        Dim R8									As Integer = 8
        Dim R9									As Integer = 9
        Dim R10									As Integer = 10
        Dim R11									As Integer = 11
        Dim R12									As Integer = 12
        Dim R13									As Integer = 13
        Dim R14									As Integer = 14
        Dim R15									As Integer = 15
        Dim R16									As Integer = 16
        Dim R17									As Integer = 17
        Dim R18									As Integer = 18
        Dim R19									As Integer = 19
        Dim R20									As Integer = 20
        Dim R21									As Integer = 21
        Dim R22									As Integer = 22

        Dim AktrokMesiac                        As Integer
        Dim poslednyDen                         As Integer
        Dim nastaveniaGlobal                    As tNastaveniaPamGlobal

        uow = in_Me.Uow

        Dim mzdyVypocet As New XPQuery(Of tPamMzdyVypocet)(uow)

        Dim sumaZaPoukazanie As Decimal = CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=? And {NameOf(tPamMzdyVypocetPolozky.Ciastka)}>?", in_Mesiac, ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), "M2_903", 0)))
        Dim sumaZaPoukazaniePrekrocenie As Decimal = CDec(uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.Mesiac)}=? And {NameOf(tPamMzdyVypocetPolozky.Rok)}=? And {NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=? And {NameOf(tPamMzdyVypocetPolozky.Ciastka)}<?", in_Mesiac, ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), "M2_903", 0)))

        AktrokMesiac = in_Mesiac

        ' Rows are filtered by year and month, and the anonymous projection keeps only the fields
        ' the sums below read.
        Dim idResultsBonus = mzdyVypocet.Where(Function(b) b.Rok = CInt(uow.AplikaciaData.ROT.AppRok.Rok) AndAlso b.Mesiac = AktrokMesiac).Select(Function(b) New With {b.Rok, b.Mesiac, b.PracPomer, b.VymeriavaciZakladDane, b.Dan, b.RocneZuctovanieDane, b.DanovyBonus, b.DanovyBonusRZD, b.M3_964, b.ZamestnaneckaPremia, b.OslobodeneZP14Plat}).ToList

        ' Stays True while the form editors are changed below and is reset just before the
        ' function returns.
        in_Me.Neprepocitavaj = True

        ' With no payroll rows for the month, nothing is computed or saved, and in_PoslednyOdvod
        ' is left as passed.
        If idResultsBonus.Count > 0 Then

            Dim rekapitulacia As New VypocetRekapitulacieMiezd(uow)

            ' The previous month's NezuctovanyPreplatok is added next, so an unsettled overpayment
            ' flows from month to month; the Mesiac filter has no year condition.
            Dim rocenZuctDan As Decimal = idResultsBonus.Sum(Function(x) x.RocneZuctovanieDane)

            'prip pred danovy preplatok
            rocenZuctDan = rocenZuctDan + CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(NezuctovanyPreplatok)"), CriteriaOperator.Parse("Mesiac=?", AktrokMesiac - 1)))

            vys(R0) = rekapitulacia.VypocitajRiadok0Prehladu(uow, AktrokMesiac, CInt(uow.AplikaciaData.ROT.AppRok.Rok), Nothing)

            vys(R1) = idResultsBonus.Sum(Function(x) x.Dan)

            Dim premia_ZP As Decimal = idResultsBonus.Sum(Function(x) x.ZamestnaneckaPremia) * (-1)

            Dim nezuct_plu_02 As Decimal = 0

            Dim danoveNedoplatky As Decimal = in_DanoveNedoplatky

            ' mp lives only in uow2, so CommitChanges or DropChanges at the end decides whether
            ' any change to it persists.
            Using uow2 As New UnitOfWorkSelneRix(in_Me.Uow.AplikaciaData)

                Dim mp As tPamMesacnyPrehlad = CType(uow2.FindObject(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Mesiac=?", AktrokMesiac)), tPamMesacnyPrehlad)

                If IsNothing(mp) Then
                    mp = New tPamMesacnyPrehlad(uow2)
                    mp.Mesiac = AktrokMesiac
                End If

                ' An overpayment larger than the month's tax leaves the negative remainder as
                ' unsettled; for example, tax 100 and settlement -150 stores -50, while tax 200
                ' stores 0.
                If rocenZuctDan < 0 Then

                    If vys(R1) < Math.Abs(rocenZuctDan) Then
                        mp.NezuctovanyPreplatok = vys(R1) + rocenZuctDan
                    Else
                        mp.NezuctovanyPreplatok = 0
                    End If

                Else
                    mp.NezuctovanyPreplatok = 0
                End If

                mp.I_r3 = danoveNedoplatky
                Dim nezuct_plu_00 As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(DoNasledMesiaca)"), CriteriaOperator.Parse("Mesiac=?", AktrokMesiac - 1)))

                ' Only a negative total is carried forward. For example, tax 100, previous carry
                ' -30 and settlement -120 gives -50 carried, and I_r2 becomes -100, so it cancels
                ' the tax exactly.
                mp.DoNasledMesiaca = CDec(IIf(vys(R1) + nezuct_plu_00 + rocenZuctDan > 0, 0, vys(R1) + nezuct_plu_00 + rocenZuctDan))
                ' When the total is not negative, the whole settlement plus carry goes into I_r2;
                ' for example, tax 100, settlement -20 and carry -30 gives -50.
                mp.I_r2 = CDec(IIf(vys(R1) + rocenZuctDan + nezuct_plu_00 < 0, vys(R1) * (-1), rocenZuctDan + nezuct_plu_00))

                vys(R3) = mp.I_r2
                vys(R18) = mp.DoNasledMesiaca

                vys(R4) = danoveNedoplatky

                Dim M3_964 As Decimal = idResultsBonus.Sum(Function(x) x.M3_964) * (-1)

                ' M3_964 is the negated sum, so adding it lowers R4 by the row total.
                vys(R4) += M3_964

                vys(R5) = vys(R1) + vys(R3) + vys(R4)

                Dim nezuct_pre_01 As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(DBdoNaslMes)"), CriteriaOperator.Parse("Mesiac=?", AktrokMesiac - 1)))

                vys(R19) = idResultsBonus.Sum(Function(x) x.DanovyBonus) + idResultsBonus.Sum(Function(x) x.DanovyBonusRZD)

                ' Like DoNasledMesiaca, R20 and R22 keep only a negative total and are 0
                ' otherwise.
                vys(R20) = CDec(IIf(vys(R5) + vys(R19) + nezuct_pre_01 > 0, 0, vys(R5) + vys(R19) + nezuct_pre_01))

                vys(R21) = idResultsBonus.Sum(Function(x) x.ZamestnaneckaPremia)

                ' ZP
                Dim nezuct_pre_02 As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(ZPdoNaslMes)"), CriteriaOperator.Parse("Mesiac=?", AktrokMesiac - 1)))

                vys(R22) = CDec(IIf(vys(R5) + vys(R21) + nezuct_pre_02 > 0, 0, vys(R5) + vys(R21) + nezuct_pre_02))

                nezuct_plu_02 = (idResultsBonus.Sum(Function(x) x.DanovyBonus) + idResultsBonus.Sum(Function(x) x.DanovyBonusRZD)) * (-1)

                Dim vratenyBonus As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(VratitBonus)"), CriteriaOperator.Parse("Mesiac<?", AktrokMesiac)))
                Dim vratenePremieZP_1 As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(VratitPremiu)"), CriteriaOperator.Parse("Mesiac<?", AktrokMesiac)))

                ' The negated bonus is capped at R5; for example, R5 80 and bonuses 120 give R6 =
                ' -80. A negative bonus sum makes the value positive, and it is then not capped.
                If nezuct_plu_02 < 0 Then
                    If vys(R5) < Math.Abs(nezuct_plu_02) Then
                        nezuct_plu_02 = vys(R5) * (-1)
                    End If
                End If

                vys(R6) = nezuct_plu_02

                ' These write into settings shared through AplikaciaData, not into mp.
                CType(uow.AplikaciaData, AplikaciaDataSelnerix).NastaveniaPam.AktualnyMesiac = AktrokMesiac
                CType(uow.AplikaciaData, AplikaciaDataSelnerix).NastaveniaPam.AktualnyRok = CInt(uow.AplikaciaData.ROT.AppRok.Rok)

                poslednyDen = 31
                nastaveniaGlobal = CType(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam
                With nastaveniaGlobal

                    ' The payday from global settings is used only when it is between 1 and 31;
                    ' otherwise the day defaults to 31.
                    If (.VyplatnyDen > 0) AndAlso (.VyplatnyDen <= 31) Then
                        poslednyDen = .VyplatnyDen
                    Else
                        poslednyDen = 31
                    End If

                End With

                ' Adding two months to the first of Obdobie and subtracting a day gives the last
                ' day of the following month; for example, Obdobie 1 in a leap year gives 29 for
                ' add.
                Dim pomDatum As Date = New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
                pomDatum = pomDatum.AddMonths(2)
                pomDatum = pomDatum.AddDays(-1)

                Dim add As Integer = pomDatum.Day

                ' The date falls in the month after Obdobie, with December rolling into January of
                ' the next year, and its day is the smaller of the payday and that month's length.
                ' Obdobie comes from ROT, not from in_Mesiac.
                in_PoslednyOdvod = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, uow.AplikaciaData.ROT.AppRok.Rok)), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), CInt(IIf(poslednyDen > add, add, poslednyDen)))
                mp.PoslednyDatumOdvodu = in_PoslednyOdvod

                vys(R7) = premia_ZP
                ' Like R6, the premium deduction is capped so that it cannot exceed R5 + R6.
                If (vys(R5) + vys(R6)) < Math.Abs(premia_ZP) Then
                    vys(R7) = (vys(R5) + vys(R6)) * (-1)
                End If

                Dim mybDanBonus As Decimal = idResultsBonus.Sum(Function(x) x.DanovyBonus)
                Dim zamPremia As Decimal = idResultsBonus.Sum(Function(x) x.DanovyBonusRZD)

                vys(R8) = vys(R5) + vys(R6) + vys(R7)
                vys(R9) = in_OdvedenePreddavky
                mp.I_r8 = vys(R9)

                ' This sums the negative Hodnota1 values for month Obdobie and deviation code
                ' "2123", read through uow2.
                Dim nEPlatovyRozdiel As Decimal = CDec(uow2.Evaluate(GetType(tPamOdchylky), CriteriaOperator.Parse($"Sum({NameOf(tPamOdchylky.Hodnota1)})"), CriteriaOperator.Parse($"{NameOf(tPamOdchylky.Mesiac)}=? And {NameOf(tPamOdchylky.Hodnota1)}<? And {NameOf(tPamOdchylky.Odchylka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", uow2.AplikaciaData.ROT.Obdobie, 0, "2123")))

                vys(R10) = mybDanBonus + zamPremia - nEPlatovyRozdiel + M3_964

                vys(R12) = vys(R10) + vys(R6) + nEPlatovyRozdiel + M3_964

                ' Simplified, R11 = -(R6 + nEPlatovyRozdiel + M3_964).
                vys(R11) = vys(R10) - vys(R12)

                vys(R13) = Math.Abs(premia_ZP)

                ' R15 is the premium left unapplied, and R14 works out to -R7, the applied part;
                ' for example, premium 50 and R7 -30 give R13 50, R15 20 and R14 30.
                vys(R15) = vys(R13) + vys(R7)

                vys(R14) = vys(R13) - vys(R15)

                Dim preplatokBonus As Decimal = 0
                Dim preplatokPremia As Decimal = 0

                Dim mylBonPouk As Boolean = in_Me.BCheckEditPoukazanieBonusu.Enabled
                Dim bEnabled As Boolean = in_Me.BCheckEditZamPremia.Enabled

                Dim sumaII_A As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_A)"), CriteriaOperator.Parse("Mesiac < ?", AktrokMesiac)))
                Dim nezuct_pre_PU As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(II_B)"), CriteriaOperator.Parse("Mesiac < ?", AktrokMesiac)))
                Dim vrateneBonusy As Decimal = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(VratitBonus)"), CriteriaOperator.Parse("Mesiac < ?", AktrokMesiac)))
                ' The bonus overpayment from all earlier months, with no year filter: II_A minus
                ' II_B minus amounts already returned.
                preplatokBonus = sumaII_A - nezuct_pre_PU - vrateneBonusy

                ' Only the previous month's stored value is read, and mp stores just this month's
                ' R15 at the end, not the running total.
                preplatokPremia = CDec(uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Sum(PreplatokNaZamPremii)"), CriteriaOperator.Parse("Mesiac = ?", AktrokMesiac - 1)))
                preplatokPremia = preplatokPremia + vys(R15)

                ' The pipes keep month 1 or 2 from matching inside "|12|", so only months 3, 6, 9
                ' and 12 enable the return checkboxes.
                If "|3|6|9|12|".Contains(String.Concat("|", AktrokMesiac.ToString(), "|")) Then
                    in_Me.BCheckEditPoukazanieBonusu.Enabled = True
                    in_Me.BCheckEditZamPremia.Enabled = True
                    If preplatokBonus <> 0 Then
                        in_Me.BCalcEditBonusZaStvrtrok.EditValue = DatoveFunkciePAM.DajKvartal(AktrokMesiac)
                    End If
                    If preplatokPremia <> 0 Then
                        ' Substring(2) keeps the last two digits of a four-digit year.
                        in_Me.BCalcEditZamPremiaZaStvrtrok.EditValue = CInt(uow.AplikaciaData.ROT.AppRok.Rok.ToString().Substring(2))
                    End If
                Else
                    in_Me.BCheckEditPoukazanieBonusu.Enabled = False
                    in_Me.BCheckEditZamPremia.Enabled = False
                End If

                ' Adds this month's R10 - R11 to the earlier-month balance.
                preplatokBonus = preplatokBonus + (vys(R10) - vys(R11))

                vys(R17) = preplatokPremia - vratenePremieZP_1
                mp.PreplatokNaDanBonuse = preplatokBonus

                vys(R16) = preplatokBonus
                mp.PreplatokNaZamPremii = vys(R15)

                ' The return amounts come from the form editors when the boxes are checked;
                ' otherwise 0 is stored.
                If in_Me.BCheckEditPoukazanieBonusu.Checked Then
                    mp.VratitBonus = CDec(in_Me.BCalcEditBonusSuma.EditValue)
                Else
                    mp.VratitBonus = 0
                End If
                If in_Me.BCheckEditZamPremia.Checked Then
                    mp.VratitPremiu = CDec(in_Me.BCalcEditZamPremiaSuma.EditValue)
                Else
                    mp.VratitPremiu = 0
                End If

                in_Me.BCalcEditPreplatokBonus.EditValue = preplatokBonus
                in_Me.BCalcEditPreplatokPremia.EditValue = preplatokPremia

                ' R2 includes the previous month's unsettled overpayment added above.
                vys(R2) = rocenZuctDan

                in_PoslednyOdvod = mp.PoslednyDatumOdvodu
                If in_Ulozit Then
                    ' I_r numbering is offset from the R slots: I_r2 holds R3, I_r3 holds the tax
                    ' arrears without M3_964, and from I_r4 on each field holds the next R slot.
                    mp.I_r0 = vys(R0)
                    mp.I_r1 = vys(R1)
                    mp.I_r4 = vys(R5)
                    mp.I_r5 = vys(R6)
                    mp.I_r6 = vys(R7)
                    mp.I_r7 = vys(R8)
                    mp.II_A = vys(R10)
                    mp.II_B = vys(R11)
                    mp.II_C = vys(R12)
                    mp.II_D = vys(R13)
                    mp.II_E = vys(R14)
                    mp.II_F = vys(R15)
                    mp.DatumZrazeniaDane = CDate(in_Me.BDateEditZrazene.EditValue)
                    mp.OpravnyDatum = CDate(in_Me.BDateEditOpravnyDatum.EditValue)
                    mp.DruhVykazu = CType(in_Me.BEnumGridLookUpEditDruhVykazu.EditValue, eDruhPrehladu)

                    mp.RocneZuctovanie = rocenZuctDan
                    uow2.CommitChanges()
                Else
                    ' Dropping discards every assignment to mp above, including a record created
                    ' for a new month.
                    uow2.DropChanges()
                End If

            End Using

        End If

        in_Me.Neprepocitavaj = False

        ' The returned array is not cleared when the month has no rows, so callers receive zeros.
        Return vys
    End Function

End Class

End Namespace
