' InicializaciaPam.NastavDoplnujuceParametrePolozky, written from its caller (InicializaciaPam.3.vb: "Nastavenie priznakov
' dolezitych poloziek o ktore sa opiera vypocet", run after the standard items exist), its helper NastavenieSmerovaniaPolozky
' (InicializaciaPam.4.vb) and the flags VypocetMzdy reads on the items it writes itself (VypocetMzdy_DANE, VypocetMzdy.35).
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public Class InicializaciaPam

    ''' <summary>
    ''' Routing of the items the calculation writes itself. Items whose code is missing are skipped. One commit at the end.
    ''' </summary>
    Private Sub NastavDoplnujuceParametrePolozky(uow As UnitOfWorkEcoSun)
        ' Employee's insurance (the codes VypocetMzdy_DANE keeps out of the "+" tax base items) and the tax advance:
        ' deductions from net pay, printed with "-" on the pay slip; the insurance lowers the tax base.
        For Each lKod As String In {"M2_803", "M2_804", "M2_812", "M2_8022", "M2_805", "123"}
            Dim lMP As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lKod))
            If lMP Is Nothing Then Continue For
            NastavenieSmerovaniaPolozky(lMP, False, True, False, enumKamPriemerPPU.Žiaden, False, True, "-")
            lMP.ZakladDane = (lKod <> "123")
            NaplnPoistenie(lMP, False)
            lMP.Save()
        Next
        ' Employer's insurance: a cost of the employer, neither gross nor net pay of the employee, not on the pay slip.
        For Each lKod As String In {"M2_807", "M2_808", "M2_816", "M2_8062", "M2_8109", "M2_81065", "M2_81063", "M2_81064"}
            Dim lMP As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lKod))
            If lMP Is Nothing Then Continue For
            NastavenieSmerovaniaPolozky(lMP, False, False, False, enumKamPriemerPPU.Žiaden, False, False, "")
            lMP.ZakladDane = False
            NaplnPoistenie(lMP, False)
            lMP.Save()
        Next
        ' Top-up to the minimum wage (VypocetMzdy.35 adds it to gross pay): gross and net pay, taxed and insured, printed
        ' with "+"; it is not itself counted as paid toward the minimum.
        Dim lM179 As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), "M179"))
        If lM179 IsNot Nothing Then
            NastavenieSmerovaniaPolozky(lM179, False, True, True, enumKamPriemerPPU.Žiaden, False, True, "+")
            lM179.ZakladDane = True
            NaplnPoistenie(lM179, True)
            lM179.Save()
        End If
        uow.CommitChanges()
    End Sub

End Class
