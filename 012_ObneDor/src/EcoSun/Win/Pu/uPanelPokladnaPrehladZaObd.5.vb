' Shows a cash-book overview for a chosen period and cash desk. Changing the period rebuilds the
' unit of work for that year and rebinds the cash desk lookup to the licence's data. Any change to
' either lookup re-enables the recalculation button and, once the panel is loaded, recalculates at
' once. Recalculation fills the header data first and then saves all values.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class uPanelPokladnaPrehladZaObd
    Inherits Fw.Win.uPanelEmpty


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocet.Click

        ' The button stays disabled after a manual run until a lookup value changes again.
        BSimpleButtonPrepocet.Enabled = False
        Prepocet()

    End Sub
    Private Sub Prepocet()

        ' Header data is set before the values are saved.
        NastavHlavickoveUdaje()
        UlozVsetkyHodnoty()

    End Sub

    Private Sub BLookUpEditObdobie_EditValueChanged_1(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged

        ' Skipped until loaded, so setting values during setup neither rebuilds the unit of work
        ' nor rebinds the lookup.
        If loaded Then
            If Uow.AplikaciaData.Licencie.AppJU Then

                ' Calendar years pass the period as an Integer, other years as a String.
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.PD, "1")
                Else
                    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CStr(BLookUpEditObdobie.EditValue), eAplikaciaTyp.PD, "1")
                End If


                ' For JU licences, the cash desks are the agenda entries with Kod 1.
                SpolFun.BindXpoLookupBaseLinq(pbLookUpEditXpcPokladna, "Cislo",
                    From x In New XPQuery(Of tAgendaPenaznyDennik)(Uow)
                    Where x.Kod = 1,
                    Nothing, Nothing,
                    {"Cislo", "Nazov"}, Nothing, 0)


            ElseIf Uow.AplikaciaData.Licencie.AppPU Then
                If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.PU, "1")
                Else
                    Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CStr(BLookUpEditObdobie.EditValue), eAplikaciaTyp.PU, "1")
                End If

                ' For PU licences, the cash desks come from a view over tPokladna.
                xpViewSun1 = Fw.Data.DataSpolFun.GetView(Of tPokladna)(Uow, Nothing, Nothing)

                SpolFun.BindXpoLookupView(pbLookUpEditXpcPokladna, "CisloNazov", xpViewSun1, String.Empty, New String() {"Cislo", "Nazov", "CisloNazov"}, Nothing, 0, -1, "EditValueObject")

            End If
        End If

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        ' Prints the whole layout control under a fixed title.
        PrintComponenet(BLayoutControl1, "Prehľad pokladne", True)

    End Sub

    Private Sub BLookUpEditObdobie_Validated(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged,
        pbLookUpEditXpcPokladna.EditValueChanged

        BSimpleButtonPrepocet.Enabled = True

        ' Uses the same loaded guard as the period handler.
        If loaded Then
            Prepocet()
        End If

    End Sub

End Class
End Namespace
