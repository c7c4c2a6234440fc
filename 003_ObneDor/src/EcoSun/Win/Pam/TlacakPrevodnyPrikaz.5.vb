' Fills the transfer-order form with what is still unpaid for one month and year. For each payment
' kind (income tax, health insurance, health insurance on dividends, regular and irregular social
' insurance, deductions, DDS, SOLLATRA, union fees, social fund) it sums what payroll calculated
' for the period and subtracts what order items of that kind already hold. A positive difference
' goes into the matching calc editor and ticks its check box; zero or less writes 0 and clears it.
' Criteria are built once from lMesiac and lRok, optionally narrowed by HS, and reused for every
' sum. When NastavNacitanieVykazov returns False, reports are loaded before the sums that follow
' them are read.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
    Partial Public Class TlacakPrevodnyPrikaz
        Inherits ObneDor.EcoSun.Win.TlacakEcoSun

        ''' <summary>
        ''' Every editor/check-box pair is overwritten here, so calling it again for a new period
        ''' fully replaces the previous values. Each sum goes through CDec, which turns a Nothing
        ''' result into 0.
        ''' </summary>
        Private Sub NacitajHodnotyNaPrikaz()
            ' Period criteria shared by all sums below; lMesiac and lRok must already be set.
            Dim lCriteriaObdobie = CriteriaOperator.Parse("Mesiac = ? AND Rok = ?", lMesiac, lRok)
            ' lCriteriaBase is a class member rather than a local, so NacitajVyplaty and
            ' NacitajZalohy run while it still holds only the period criteria, before any HS
            ' narrowing below.
            lCriteriaBase = lCriteriaObdobie
            ' Separate base for payroll item rows (tPamMzdyVypocetPolozky), which reach HS through
            ' the PracovnyPomer path instead of PracPomer.
            Dim lCriteriaBaseOpausti = lCriteriaObdobie
            ' Base for already-paid order items, which carry HS directly; combined with whatever
            ' DajCriteriaPreOstatne returns for "HS.Oid".
            Dim lCriteriaBaseHS = GroupOperator.Combine(GroupOperatorType.And, lCriteriaObdobie, DajCriteriaPreOstatne("HS.Oid"))

            NacitajVyplaty()
            NacitajZalohy()
            Dim lCriteriaPracPomerParametreHS = DajCriteriaPreOstatne("PracPomer.Parametre.HS.Oid")
            Dim lCriteriaPracovnyPomerParametreHS = DajCriteriaPreOstatne("PracovnyPomer.Parametre.HS.Oid")
            ' Only when an HS filter is produced are both payroll bases narrowed; otherwise they
            ' stay period-only and every sum covers all HS.
            If lCriteriaPracPomerParametreHS IsNot Nothing Then
                lCriteriaBase = GroupOperator.Combine(GroupOperatorType.And, lCriteriaBase, lCriteriaPracPomerParametreHS)
                lCriteriaBaseOpausti = GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseOpausti, lCriteriaPracovnyPomerParametreHS)
            End If

            Dim ldDan As Decimal = 0
            ' The overview is looked up by month and year only, with no HS condition.
            Dim lPrehlad As tPamMesacnyPrehlad = Uow.FindObject(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=?", NameOf(tPamMesacnyPrehlad.Mesiac), NameOf(tPamMesacnyPrehlad.Rok)), lMesiac, lRok))
            ' The overview's I_r8 is taken only when an overview exists and other payments are not
            ' filtered by HS; in any other case the tax is rebuilt from payroll sums.
            If lPrehlad IsNot Nothing AndAlso Not FiltrovatOstatnePoHS() Then
                ldDan = lPrehlad.I_r8
                BCheckEditDan.Text = "Daň z príjmu (Prehľad)"
            Else
                ' Tax is built as Dan − DanovyBonus + DanOpravaMinObdobia + RocneZuctovanieDane −
                ' DanovyBonusRZD − M3_964 − ZamestnaneckaPremia − the M2_966 item amount. Example:
                ' 1000 − 200 + 10 + 50 − 0 − 0 − 0 − 30 = 830.
                ldDan = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.Dan)})"), lCriteriaBase))
                ldDan -= CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.DanovyBonus)})"), lCriteriaBase))
                ldDan += CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.DanOpravaMinObdobia)})"), lCriteriaBase))
                ldDan += CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.RocneZuctovanieDane)})"), lCriteriaBase))
                ldDan -= CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.DanovyBonusRZD)})"), lCriteriaBase))
                ldDan -= CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.M3_964)})"), lCriteriaBase))
                ldDan -= CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.ZamestnaneckaPremia)})"), lCriteriaBase))

                ' The M2_966 amount lives on calculation items, so it is summed separately against
                ' the item-level base.
                Dim lCriteriaMzdovaPolozka = CriteriaOperator.Parse($"{NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?", "M2_966")
                Dim lCriteriaSpolu = GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseOpausti, lCriteriaMzdovaPolozka)
                ldDan -= CDec(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocetPolozky.Ciastka)})"), lCriteriaSpolu))

                ' The caption tells the user which source produced the tax value.
                BCheckEditDan.Text = "Daň z príjmu (Rekapitulácia)"
            End If
            BCheckEditDan.Refresh()
            ' Tax already on orders for this period and HS; with 830 owed and 500 paid, 330 is
            ' shown and the box is ticked.
            Dim ldDanZaplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.PreddavokNaDanZPrijmuZPrac))))
            If (ldDan - ldDanZaplatene) > 0 Then
                BCalcEditDan.EditValue = ldDan - ldDanZaplatene
                BCheckEditDan.Checked = True
            Else
                BCalcEditDan.EditValue = 0
                BCheckEditDan.Checked = False
            End If


            ' Runs before the health sums below are read. The temporary TlacakVykazyZP shares this
            ' form's Uow and is disposed right after loading 2221.
            If Not Data.DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 1, True) Then
                Dim lTlacVykazZP As New TlacakVykazyZP(AplikaciaData) With {.Uow = Uow}
                lTlacVykazZP.NacitanieVykazuPreZPoistovne(2221)
                lTlacVykazZP.Dispose()
            End If

            ' Health insurance due is the employee share plus the employer share plus
            ' DopocetDoMinPreZPZnec, summed over lCriteriaBase.
            Dim ldZpSpolu = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse($"Sum({NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanec)}+{NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnavatel)}+{NameOf(tPamMzdyVypocet.DopocetDoMinPreZPZnec)})"), lCriteriaBase))
            Dim ldZpPredplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.Zdravotné))))
            If (ldZpSpolu - ldZpPredplatene) > 0 Then
                BCalcEditZdravotne.EditValue = ldZpSpolu - ldZpPredplatene
                BCheckEditZdravotne.Checked = True
            Else
                BCalcEditZdravotne.EditValue = 0
                BCheckEditZdravotne.Checked = False
            End If

            ' Same conditional loading pattern, with flag 3 and 2225, ahead of the dividend health
            ' sum.
            If Not Data.DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 3, True) Then
                Dim lTlacVykazZP As New TlacakVykazyZP(AplikaciaData) With {.Uow = Uow}
                lTlacVykazZP.NacitanieVykazuPreZPoistovne(2225)
                lTlacVykazZP.Dispose()
            End If

            ' Dividend health insurance is settled against its own payment kind,
            ' Zdravotné_dividendy, not the ordinary health kind.
            Dim ldZpZamestnanecDividendy = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse("Sum(" & NameOf(tPamMzdyVypocet.ZdravotnePoistenieZamestnanecDividendy) & ")"), lCriteriaBase))
            Dim ldZpPredplateneDividendy = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.Zdravotné_dividendy))))
            If (ldZpZamestnanecDividendy - ldZpPredplateneDividendy) > 0 Then
                BCalcEditDividendy.EditValue = ldZpZamestnanecDividendy - ldZpPredplateneDividendy
                BCheckEditZpDividendy.Checked = True
            Else
                BCalcEditDividendy.EditValue = 0
                BCheckEditZpDividendy.Checked = False
            End If

            ' Report calculation runs in its own UnitOfWorkEcoSun, which the Using block disposes;
            ' it is not done through the form's Uow.
            If Not Data.DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 2, False) Then
                Using lUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
                    Dim lVypocet = New Data.VypocetVykazuSP(lUnitOfWork)
                    ' The insurer is found by the exact name "Sociálna poisťovňa"; the run uses
                    ' enumCharakterDavky.Riadna.
                    lVypocet.VypocetVykazZamestnavatelPravidelny(lUnitOfWork.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse($"{NameOf(tSocPoistovna.Nazov)}=?", "Sociálna poisťovňa")), enumCharakterDavky.Riadna)
                End Using
            End If

            ' The last argument False asks PoistneSpoluSocialnaPoistovna for the regular total;
            ' the irregular block below passes True. Both use the PracovnyPomer HS path.
            Dim ldSucetSocPrac = Data.DatoveFunkciePAM.PoistneSpoluSocialnaPoistovna(Uow, lMesiac, lRok, lCriteriaPracovnyPomerParametreHS, False)
            Dim ldSocPojistPiPredplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse($"Sum({NameOf(tPrikazPolozka.Ciastka)})"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.SocialnaMaximalnyVymerBezNep))))
            BCalcEditSocialnaMVPP.EditValue = ldSucetSocPrac
            If (ldSucetSocPrac - ldSocPojistPiPredplatene) > 0 Then
                BCalcEditSocialnaMVPP.EditValue = ldSucetSocPrac - ldSocPojistPiPredplatene
                BCheckEditSocialnaMVPP.Checked = True
            Else
                BCalcEditSocialnaMVPP.EditValue = 0
                BCheckEditSocialnaMVPP.Checked = False
            End If

            ' Irregular social reports are loaded the same way, with flag 4, in a separate unit of
            ' work.
            If Not Data.DatoveFunkciePAM.NastavNacitanieVykazov(CType(AplikaciaData, AplikaciaDataEcosun), 4, False) Then
                Using lUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
                    Dim lVypocet = New Data.VypocetVykazuSP(lUnitOfWork)
                    lVypocet.NacitajVykazySPNepravidelny()
                End Using
            End If
            Dim lCelkoveSocNepravidelnyPrac = Data.DatoveFunkciePAM.PoistneSpoluSocialnaPoistovna(Uow, lMesiac, lRok, lCriteriaPracovnyPomerParametreHS, True)
            Dim lSocialneNepravidelnyPredplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.Sociálne_nepravidelný))))
            BCalcEditSocialnaVPP.EditValue = lCelkoveSocNepravidelnyPrac
            If (lCelkoveSocNepravidelnyPrac - lSocialneNepravidelnyPredplatene) > 0 Then
                BCalcEditSocialnaVPP.EditValue = lCelkoveSocNepravidelnyPrac - lSocialneNepravidelnyPredplatene
                BCheckEditSocialneNepravidelny.Checked = True
            Else
                BCalcEditSocialnaVPP.EditValue = 0
                BCheckEditSocialneNepravidelny.Checked = False
            End If


            ' ZrazkySpolu is compared against orders of kind ExekucieInformativny.
            Dim ldZrazkySpolu = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse("Sum(" & NameOf(tPamMzdyVypocet.ZrazkySpolu) & ")"), lCriteriaBase))
            Dim ldZrazkyUhradene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.ExekucieInformativny))))
            If (ldZrazkySpolu - ldZrazkyUhradene) > 0 Then
                BCalcEditZrazky.EditValue = ldZrazkySpolu - ldZrazkyUhradene
                BCheckEditZrazky.Checked = True
            Else
                BCalcEditZrazky.EditValue = 0
                BCheckEditZrazky.Checked = False
            End If

            ' DDS rows reach HS through PamDDS.PamPracovnyPomer.Parametre.HS, so they get their
            ' own filter, combined with the period criteria rather than lCriteriaBase.
            Dim lCriteriaPamDDS = DajCriteriaPreOstatne($"{NameOf(tPamDDSVypocet.PamDDS)}.{NameOf(tPamDDS.PamPracovnyPomer)}.{NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.HS)}.{NameOf(tHS.Oid)}")
            ' DDS due is the employee amount plus the employer amount for each calculation row.
            Dim lDDSSpolu = CDec(Uow.Evaluate(Of tPamDDSVypocet)(CriteriaOperator.Parse("Sum(" & NameOf(tPamDDSVypocet.CiastkaZamestnanec) & " + " & NameOf(tPamDDSVypocet.CiastkaZamestnavatel) & ")"),
                    GroupOperator.Combine(GroupOperatorType.And, lCriteriaObdobie, lCriteriaPamDDS)))
            Dim lDDSPredplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.DoplnkoveDochodkSporenie))))
            If (lDDSSpolu - lDDSPredplatene) > 0 Then
                BCalcEditDDS.EditValue = lDDSSpolu - lDDSPredplatene
                BCheckEditDDS.Checked = True
            Else
                BCalcEditDDS.EditValue = 0
                BCheckEditDDS.Checked = False
            End If

            ' SOLLATRA contribution is summed from calculation rows against lCriteriaBase.
            Dim lSOLLATRASpolu = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse("Sum(" & NameOf(tPamMzdyVypocet.PrispevokSOLLATRA) & ")"), lCriteriaBase))
            Dim lSOLLATRAPredplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.DoplnkoveDochodkSOLLATRA))))
            If lSOLLATRASpolu - lSOLLATRAPredplatene > 0 Then
                BCalcEditSOLLATRA.EditValue = lSOLLATRASpolu - lSOLLATRAPredplatene
                BCheckEditSOLLATRA.Checked = True
            Else
                BCalcEditSOLLATRA.EditValue = 0
                BCheckEditSOLLATRA.Checked = False
            End If

            ' Union fees come from the M130 calculation item, so the item-level base is used.
            Dim ldCriteriaMzdovaPolozka2 = GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseOpausti, CriteriaOperator.Parse(NameOf(tPamMzdyVypocetPolozky.MzdovaPolozka) & ".Kod=?", "M130"))
            Dim ldOdborySpolu = CDec(Uow.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse("Sum(" & NameOf(tPamMzdyVypocetPolozky.Ciastka) & ")"), ldCriteriaMzdovaPolozka2))
            Dim ldOdborySplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"),
                GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.OdborovyPoplatok))))
            If (ldOdborySpolu - ldOdborySplatene) > 0 Then
                BCalcEditOdbory.EditValue = ldOdborySpolu - ldOdborySplatene
                BCheckEditOdbory.Checked = True
            Else
                BCalcEditOdbory.EditValue = 0
                BCheckEditOdbory.Checked = False
            End If

            ' The social fund is computed only when UcetSocFondu is set; otherwise its editor and
            ' check box are left untouched.
            If PamNastaveniaGlobal.UcetSocFondu IsNot Nothing Then
                Dim ldPercentoSocFondu = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.VyskaSocFondu
                ' Employment relations with NepocitajSocialnyFond set to True are excluded from
                ' the fund base.
                Dim ldCriteriaSocFondu = GroupOperator.Combine(GroupOperatorType.And, lCriteriaBase, CriteriaOperator.Parse(NameOf(tPamMzdyVypocet.PracPomer) & "." & NameOf(tPamPracovnyPomer.NepocitajSocialnyFond) & " <> True"))
                Dim lSucetZakladuNaSFondSoPercentom = CDec(Uow.Evaluate(Of tPamMzdyVypocet)(CriteriaOperator.Parse("Sum(" & NameOf(tPamMzdyVypocet.ZakladSocialnehoFondu) & ")"), ldCriteriaSocFondu))
                Dim lSocFondPredplatene = CDec(Uow.Evaluate(Of tPrikazPolozka)(CriteriaOperator.Parse("Sum(" & NameOf(tPrikazPolozka.Ciastka) & ")"), GroupOperator.Combine(GroupOperatorType.And, lCriteriaBaseHS, CriteriaOperator.Parse(NameOf(tPrikazPolozka.DruhPamUhrady) & " = ?", enumDruhPamUhrady.SocFond))))
                ' The percentage applies to the summed base. Example: base 20000 at 1.5 gives 300;
                ' with 100 already on orders, 200 is shown.
                lSucetZakladuNaSFondSoPercentom = lSucetZakladuNaSFondSoPercentom * ldPercentoSocFondu / 100
                If (lSucetZakladuNaSFondSoPercentom - lSocFondPredplatene) > 0 Then
                    BCalcEditSocialnyFond.EditValue = lSucetZakladuNaSFondSoPercentom - lSocFondPredplatene
                    BCheckEditSocialnyFond.Checked = True
                Else
                    BCalcEditSocialnyFond.EditValue = 0
                    BCheckEditSocialnyFond.Checked = False
                End If

            End If
            ' With HS filtering on, NastavSumyOstatnychPlatiebPoHS runs last, after every field
            ' above has been set.
            If FiltrovatOstatnePoHS() Then
                NastavSumyOstatnychPlatiebPoHS()

            End If
        End Sub

    End Class

End Namespace
