' Computes, for the month and year in lMesiac and lRok, how much of each payroll payment type is
' still unpaid and then turns the checked types into items of one payment order.
' NastavSumyOstatnychPlatiebPoHS walks each HS from DajZoznamStredisk, adds up each type's amount
' minus what GetUhradene reports as paid, and writes the totals into the BCalcEdit controls with a
' checked box for each positive total. PrevedMzdyDoPrikazuNaUhradu later reads those controls and
' boxes to decide which fill routines run for each HS. Both methods set the shared lGenerovaneHS
' field as they loop over HS and reset it to Nothing afterwards. The order is committed only if at
' least one item was created.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam

    Partial Public Class TlacakPrevodnyPrikaz
        Inherits ObneDor.EcoSun.Win.TlacakEcoSun

        ''' <summary>
        ''' Each total adds, per HS and per payee, the amount due minus the amount already paid,
        ''' floored at zero. For example, due 100 and paid 120 adds 0 rather than -20, so an
        ''' overpayment to one payee never lowers another payee's unpaid amount.
        ''' </summary>
        Private Sub NastavSumyOstatnychPlatiebPoHS()
            Dim ZdAsum As Decimal = 0
            Dim ZdFsum As Decimal = 0
            Dim ZdvsumDiv As Decimal = 0
            Dim MvppSoc As Decimal = 0
            Dim VvppSoc As Decimal = 0
            Dim ZraSum As Decimal = 0
            Dim DDSum As Decimal = 0
            Dim DSSsum As Decimal = 0
            Dim OdboSum As Decimal = 0
            Dim SocFondSum As Decimal = 0

            Try
                For Each lGuid As Guid In DajZoznamStredisk()
                    ' The helper calls below read the HS they work on from this field, so it is
                    ' set before any amount in this pass is computed.
                    lGenerovaneHS = Uow.GetObjectByKey(Of tHS)(lGuid)
                    ' The paid amount for this type is looked up with Guid.Empty as its key,
                    ' unlike the other types, which pass the payee's Oid.
                    ZdAsum += Math.Max(0, VratDanZaGenerovaneHS() - CDec(GetUhradene(Guid.Empty, lMesiac, lRok, enumDruhPamUhrady.Daň)))

                    For Each lZdrpois_A As tZdravPoistovna In (New XPQuery(Of tZdravPoistovna)(Uow)).ToList
                        ZdFsum += Math.Max(0, CDec(VratCiastkuZdravotne(lZdrpois_A.Oid, lMesiac, lRok, DajZoznamGenerovanehoHS, False)) - CDec(GetUhradene(lZdrpois_A.Oid, lMesiac, lRok, enumDruhPamUhrady.Zdravotné)))
                        ' The same VratCiastkuZdravotne call is made with False for ordinary
                        ' health amounts and with True for the dividend part, and each result is
                        ' set against its own enumDruhPamUhrady value.
                        ZdvsumDiv += Math.Max(0, CDec(VratCiastkuZdravotne(lZdrpois_A.Oid, lMesiac, lRok, DajZoznamGenerovanehoHS, True)) - CDec(GetUhradene(lZdrpois_A.Oid, lMesiac, lRok, enumDruhPamUhrady.Zdravotné_dividendy)))
                    Next
                    For Each lSocpois_A As tSocPoistovna In (New XPQuery(Of tSocPoistovna)(Uow)).ToList

                        ' The criteria limits the social amounts to employment relations whose
                        ' parameters point to the generated HS list, through the given property
                        ' path.
                        Dim lStr As CriteriaOperator = DajCriteriaPreGenerovaneHS("PracovnyPomer.Parametre.HS.Oid")
                        MvppSoc += Math.Max(0, ObneDor.EcoSun.Data.DatoveFunkciePAM.VratCiastkuSocialne(Uow, lSocpois_A.Oid, lMesiac, lRok, lStr, False, False) - CDec(GetUhradene(lSocpois_A.Oid, lMesiac, lRok, enumDruhPamUhrady.Sociálne_pravidelný)))
                        VvppSoc += Math.Max(0, ObneDor.EcoSun.Data.DatoveFunkciePAM.VratCiastkuSocialne(Uow, lSocpois_A.Oid, lMesiac, lRok, lStr, True, False) - CDec(GetUhradene(lSocpois_A.Oid, lMesiac, lRok, enumDruhPamUhrady.Sociálne_nepravidelný)))
                    Next
                    ' Only deduction definitions that appear in the archive for this month and
                    ' year are visited, and Distinct keeps a definition shared by several archive
                    ' rows from being counted more than once per HS.
                    For Each lPamzrazky_A As tPamZrazky In (New XPQuery(Of tPamZrazkyArchiv)(Uow)).Where(Function(archiv) archiv.Mesiac = lMesiac AndAlso archiv.Rok = lRok).Select(Function(archiv) archiv.Zrazky).ToList.Distinct.ToList

                        ZraSum += Math.Max(0, CDec(VratCiastkuZrazky(lPamzrazky_A.Oid, lMesiac, lRok, DajZoznamGenerovanehoHS)) - CDec(GetUhradene(lPamzrazky_A.Oid, lMesiac, lRok, enumDruhPamUhrady.Zrážky)))
                    Next

                    For Each ldds_A As tDDS In (New XPQuery(Of tDDS)(Uow)).ToList

                        DDSum += Math.Max(0, CDec(VratCiastkuDDS(ldds_A.Oid, lMesiac, lRok)) - CDec(GetUhradene(ldds_A.Oid, lMesiac, lRok, enumDruhPamUhrady.DDS)))
                    Next
                    For Each ldss_A As tSOLLATRA In (New XPQuery(Of tSOLLATRA)(Uow)).ToList
                        DSSsum += Math.Max(0, CDec(VratCiastkuSOLLATRA(ldss_A.Oid, lMesiac, lRok, False)) - CDec(GetUhradene(ldss_A.Oid, lMesiac, lRok, enumDruhPamUhrady.SOLLATRA)))
                    Next
                    For Each loz_A As tOdborovyZvaz In (New XPQuery(Of tOdborovyZvaz)(Uow)).ToList
                        OdboSum += Math.Max(0, CDec(VratCiastkuOdbory(loz_A.Oid, lMesiac, lRok, False)) - CDec(GetUhradene(loz_A.Oid, lMesiac, lRok, enumDruhPamUhrady.Odbory)))
                    Next
                    ' The social fund amount is added only when a fund account is configured, and
                    ' its paid amount is keyed by the global settings' Oid.
                    If PamNastaveniaGlobal.UcetSocFondu IsNot Nothing Then
                        SocFondSum += Math.Max(0, CDec(VratCiastkuSocialnyFond(lMesiac, lRok, False)) - CDec(GetUhradene(PamNastaveniaGlobal.Oid, lMesiac, lRok, enumDruhPamUhrady.Sociálny_fond)))

                    End If
                Next
            Finally
                ' Clearing the field in Finally means that even after an exception no stale HS
                ' stays set for the later fill routines.
                lGenerovaneHS = Nothing
            End Try

            BCalcEditDan.EditValue = ZdAsum
            ' A checkbox is ticked only when its total is positive, so a type that is fully paid
            ' or overpaid starts unchecked.
            BCheckEditDan.Checked = ZdAsum > 0
            BCalcEditZdravotne.EditValue = ZdFsum
            BCheckEditZdravotne.Checked = ZdFsum > 0
            BCalcEditDividendy.EditValue = ZdvsumDiv
            BCheckEditZpDividendy.Checked = ZdvsumDiv > 0
            BCalcEditSocialnaMVPP.EditValue = MvppSoc
            BCheckEditSocialnaMVPP.Checked = MvppSoc > 0
            BCalcEditSocialnaVPP.EditValue = VvppSoc
            BCheckEditSocialneNepravidelny.Checked = VvppSoc > 0
            BCalcEditZrazky.EditValue = ZraSum
            BCheckEditZrazky.Checked = ZraSum > 0
            BCalcEditDDS.EditValue = DDSum
            BCheckEditDDS.Checked = DDSum > 0
            BCalcEditSOLLATRA.EditValue = DSSsum
            BCheckEditSOLLATRA.Checked = DSSsum > 0
            BCalcEditOdbory.EditValue = OdboSum
            BCheckEditOdbory.Checked = OdboSum > 0
            BCalcEditSocialnyFond.EditValue = SocFondSum
            BCheckEditSocialnyFond.Checked = SocFondSum > 0
        End Sub

        ''' <summary>
        ''' in_Param 0 is the normal run, 99 generates only the meal-allowance items, and 98 only
        ''' shows a warning. Any other value follows the normal branch but skips the two HS checks.
        ''' </summary>
        Private Sub PrevedMzdyDoPrikazuNaUhradu(Optional in_Param As Integer = 0)
            ' Both checks apply only to a normal run that splits payments by HS. They stop before
            ' a header is built, so nothing is written.
            If in_Param = 0 AndAlso FiltrovatOstatnePoHS() AndAlso MaNepriradeneSumarneUhrady() Then
                Info.Vystraha("Za toto obdobie už existuje súhrnná platba bez priradeného HS. Pred vytvorením platieb po HS zosúlaďte doterajšie príkazy.")
                Return
            End If

            If in_Param = 0 AndAlso FiltrovatOstatnePoHS() AndAlso BCheckEditZrazky.Checked AndAlso MaNejednoznacneZrazkyPoHS() Then
                Info.Vystraha("Zrážky zamestnanca s viacerými HS nemožno jednoznačne rozdeliť. Skontrolujte ich pred vytvorením príkazu po HS.")
                Return
            End If

            Dim PrikazHlavicka As ObneDor.EcoSun.Data.tPrikazHlavicka = Nothing
            Dim PrikazPolozka As ObneDor.EcoSun.Data.tPrikazPolozka = Nothing
            ' The header is created first, and each fill routine receives it and the item variable
            ' by reference.
            NaplnHlavickuPrikazu(PrikazHlavicka)

            ' Any open warning window is closed and a new one is opened, so warnings from earlier
            ' runs do not mix with this one.
            If lInfoList IsNot Nothing Then
                lInfoList.CloseWindow()
                lInfoList = Nothing
            End If
            If lInfoList Is Nothing Then
                lInfoList = New InfoList(CType(Uow, ObneDor.Fw.Data.UnitOfWorkSun).AplikaciaData.odkazAplikaciaWin)
                lInfoList.ShowWindow()
            End If
            lInfoList.NastavNadpis("Upozornenia pri generovaní položiek príkazu na úhradu!")


            ' With 98 no items are created, so PrikazPolozka stays Nothing and the check at the
            ' end rolls the transaction back.
            If in_Param = 99 Then
                NaplnTabulkuPrikazuNaUhraduPrispNaStravu(PrikazHlavicka, PrikazPolozka)
            ElseIf in_Param = 98 Then
                Info.Vystraha("Voľba je rozpracovaná!")
            Else
                If BCheckEditMzdy.Checked Then NaplnTabulkuPrikazuNaUhraduMzdy(PrikazHlavicka, PrikazPolozka)

                ' The single Nothing entry makes the loop below run once with no HS when payments
                ' are not split by HS. When they are split, the list is replaced by the selected
                ' HS objects.
                Dim lZoznamHS As New List(Of tHS) From {Nothing}
                If FiltrovatOstatnePoHS() Then
                    lZoznamHS.Clear()
                    For Each lGuid As Guid In DajZoznamStredisk()
                        lZoznamHS.Add(Uow.GetObjectByKey(Of tHS)(lGuid))
                    Next
                End If

                Try

                    ' The loop has no As clause, so it assigns each entry directly to the
                    ' lGenerovaneHS field, and that field holds the current HS while the fill
                    ' routines run.
                    For Each lGenerovaneHS In lZoznamHS

                        ' The amount tested is the total over all HS computed earlier, not the
                        ' amount for the current HS. Because these conditions use And rather than
                        ' AndAlso, both sides are always evaluated.
                        If BCheckEditDan.Checked And CType(BCalcEditDan.EditValue, Decimal) > 0 Then NaplnDanDoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditZdravotne.Checked And CType(BCalcEditZdravotne.EditValue, Decimal) > 0 Then NaplnZdravotneDoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditZpDividendy.Checked And CType(BCalcEditDividendy.EditValue, Decimal) > 0 Then NaplnDividendyDoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditSocialnaMVPP.Checked And CType(BCalcEditSocialnaMVPP.EditValue, Decimal) > 0 Then NaplnSocialne_MVPP_DoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditSocialneNepravidelny.Checked And CType(BCalcEditSocialnaVPP.EditValue, Decimal) > 0 Then NaplnSocialne_VPP_DoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditZrazky.Checked And CType(BCalcEditZrazky.EditValue, Decimal) > 0 Then NaplnZrazkyDoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditDDS.Checked And CType(BCalcEditDDS.EditValue, Decimal) > 0 Then NaplnDDS_DoPrikazuNaUhradu(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditSOLLATRA.Checked And CType(BCalcEditSOLLATRA.EditValue, Decimal) > 0 Then NaplnTabulkuPrikazuNaUhraduSOLLATRA(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditOdbory.Checked And CType(BCalcEditOdbory.EditValue, Decimal) > 0 Then NaplnTabulkuPrikazuNaUhraduOdbory(PrikazHlavicka, PrikazPolozka)
                        If BCheckEditSocialnyFond.Checked And CType(BCalcEditSocialnyFond.EditValue, Decimal) > 0 Then NaplnTabulkuPrikazuNaUhraduSocialnyFond(PrikazHlavicka, PrikazPolozka)
                    Next
                Finally
                    lGenerovaneHS = Nothing
                End Try
            End If

            ' The order is committed only when at least one item exists, so a run that produces
            ' nothing discards the header rather than saving an empty order.
            If PrikazPolozka Is Nothing OrElse PrikazHlavicka.Polozky Is Nothing OrElse PrikazHlavicka.Polozky.Count <= 0 Then
                Uow.RollbackTransaction()
            Else
                Uow.CommitChanges()
            End If
        End Sub

    End Class

End Namespace
