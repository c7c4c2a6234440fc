' Handles the payroll menu of the main window. Most buttons check that the current user holds
' Modify access for "MzdoveVypocitane", then call MostikPam.VolajVolbu with a numeric option code
' and, for some, a MostikParams object. A large group of items instead passes its click event to
' MainHlavneOknoEcoSun.ClickSpustForm. NastavVisibility overrides the base menu to show or hide
' items from the current period's settings record, a license flag and the login name. Option
' Compare Text makes the login name check ignore letter case.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public Class MenuPAM
    Inherits ObneDor.Fw.Win.MenuMain

    ''' <summary>
    ''' Only a user with Modify access gets any effect. The data-side bridge runs option 9 on
    ''' AplikaciaData first, then the window-side bridge runs option 15 on AplikaciaWinEcoSun.
    ''' Without Modify access, neither call is made.
    ''' </summary>
    Private Sub BarButtonItemVypocetMiezd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVypocetMiezd.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaData, 9, Nothing)
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 15, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same access gate as the other payroll handlers. It calls only the window-side bridge, with
    ''' option 1 and no parameters.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick_4(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick

        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 1, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 5. Otherwise the click does nothing.
    ''' </summary>
    Private Sub BarPamImportOdchylokCSV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPamImportOdchylokCSV.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 5, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 16. Otherwise the click does nothing.
    ''' </summary>
    Private Sub BarPamImportDefUcto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPamImportDefUcto.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 16, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 3. Otherwise the click does nothing.
    ''' </summary>
    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 3, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 4. NastavVisibility may hide this item through the
    ''' ModPamDochadzky license flag.
    ''' </summary>
    Private Sub BarButtonItemDochadzka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDochadzka.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 4, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 17. Otherwise the click does nothing.
    ''' </summary>
    Private Sub BarButtonItemPriemPrePPU_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPriemPrePPU.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 17, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every item in the Handles list. ClickSpustForm receives the event args,
    ''' which carry the clicked item, so the handler needs no per-item branch. A new item added to
    ''' this list is routed the same way.
    ''' </summary>
    Private Sub BarPAMV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPAMPracovnePomery.ItemClick, BarPAMVstupyMzdove.ItemClick, BarPamBankoveUcty.ItemClick, BarPamRegistracneListyZP.ItemClick, BarPamRegistracneListySP.ItemClick, BarPamRocneZD.ItemClick, BarPamUctovanie.ItemClick, BarButtonItemDefZauct.ItemClick, BarPamPrikazyHB.ItemClick, BarPamParametreHB.ItemClick, BarPamParametreZamestnanca.ItemClick, BarPamParametrePracPomeru.ItemClick, BarPamParametreOsoby.ItemClick, BarPamNepritomnosti.ItemClick, BarPamOdchylkyOsobCislo.ItemClick, BarPamOdchylkyKodOdchylky.ItemClick, BarButtonItemVypocitaneMzdy.ItemClick, BarButtonItemUctovnaDavka.ItemClick, BarButtonItemSpracovanieMiezd.ItemClick, BarPamPlanovacieKalendare.ItemClick, BarPamHS.ItemClick, BarPamMzdovePolozky.ItemClick, BarPamZdravPoistovne.ItemClick, BarPamStatnePrislusnosti.ItemClick, BarPamNarodnosti.ItemClick, BarPamRodinneStavy.ItemClick, BarButtonItemDanovyUrad.ItemClick, BarPamSocPoistovne.ItemClick, BarPamPracovneFunkcie.ItemClick, BarPamSOLLATRA.ItemClick, BarPamDDS.ItemClick, BarPamVeritelia.ItemClick, BarPamOdboroveZvazy.ItemClick, BarPamSadzbyDane.ItemClick, BarPamDruhyZrazok.ItemClick, BarPAMDochadzka.ItemClick, BarPAMOsvedcenia.ItemClick, BarPamPotvrdeniePreRZD.ItemClick, BarPAMZaklMzdPolozky.ItemClick, BarPamZdravotnePostihnuti.ItemClick, BarPamZiadanky.ItemClick, BarPamOdmenyObdobie.ItemClick, BarPAMZakazka.ItemClick, BarButtonItemSpracMzdyAktMes.ItemClick, BarButtonItemOdmenovanieStruktura.ItemClick, BarButtonItemOdmenovanieKategorie.ItemClick, BarButtonItemHodnotenieZamestnancov.ItemClick, BarButtonItemAnalyzaOdmenovania.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Forwards the click to ClickSpustForm exactly as the shared handler above does.
    ''' </summary>
    Private Sub BarPAMFinPrispevokStrava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPAMFinPrispevokStrava.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Three items share this handler, and each one forwards its event args to ClickSpustForm.
    ''' </summary>
    Private Sub BarPAMGastroKarta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarVlastneStravovacieZariadenie.ItemClick, BarPAMGastroKarta.ItemClick, BarStravovacieJednotky.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Runs the base visibility logic for three concerns, in order: the Osvedcenia item from period
    ''' settings, the two attendance items from the license, and the import item from the login
    ''' name.
    ''' </summary>
    Public Overrides Sub NastavVisibility()

        ' A fresh unit of work over AplikaciaDataEcoSun. The query below casts it to UnitOfWorkSun
        ' to reach AplikaciaData.ROT, so that cast must be valid for the query to run.
        Dim uow As Session = New UnitOfWorkEcoSun(MainHlavneOknoEcoSun.AplikaciaDataEcoSun)
        ' The criteria string formats to "Mesiac=? And Rok=?". The two placeholders are bound in
        ' order to ROT.Obdobie and to AppRok.Rok converted to Integer. If several records match,
        ' FindObject returns only one; if none match, it returns Nothing.
        Dim tn As tNastaveniaPamGlobal = uow.FindObject(Of tNastaveniaPamGlobal)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), CType(uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie, CInt((CType(uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok))))
        ' When no settings record exists for the current month and year, BarPAMOsvedcenia keeps
        ' whatever visibility it already had.
        If tn IsNot Nothing Then
            BarPAMOsvedcenia.Visibility = MyBase.NastavVisibility(tn.ZobrazovatOsvedcenia)
        End If

        ' If Licencie.Nove24 is True, the license's ModPamDochadzky value decides. If it is False,
        ' the flag is True, so the attendance items stay visible.
        Dim ZakupSkodMod As Boolean = If(Licencie.Nove24, CType(MainHlavneOknoEcoSun.AplikaciaDataEcoSun.Licencie, tLicencieBase).ModPamDochadzky, True)

        ' The menu item and the toolbar button both take the same flag, so they are always shown
        ' or hidden together.
        BarPAMDochadzka.Visibility = MyBase.NastavVisibility(ZakupSkodMod)
        BarButtonItemDochadzka.Visibility = MyBase.NastavVisibility(ZakupSkodMod)
        ' Under Option Compare Text this comparison ignores case, so "SYSTÉM" also matches. The
        ' item is set to Always or Never directly rather than through the base NastavVisibility.
        If MainHlavneOknoEcoSun.AplikaciaWinEcoSun.AplikaciaData.AktualnyUzivatel.LoginMeno = "Systém" Then
            BarButtonItemImportIneDatove.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemImportIneDatove.Visibility = BarItemVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Dispatches option 18 with no access check, so any user who can see the item can run it.
    ''' </summary>
    Private Sub BarButtonItemObnovDisplayPanel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObnovDisplayPanel.ItemClick
        MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 18, Nothing)
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 162. Otherwise the click does nothing.
    ''' </summary>
    Private Sub BarPamImportELDP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPamImportELDP.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 162, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The clicked item's Tag is passed as VolaciObjekt, so option 20 receives whatever object was
    ''' stored on the item. If the Tag is empty, Nothing is passed through.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            Dim TMostikParams As New MostikParams
            TMostikParams.VolaciObjekt = e.Item.Tag
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 20, TMostikParams)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches option 163 with no access check.
    ''' </summary>
    Private Sub BarButtonItemImportStatistic_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportStatistic.ItemClick
        MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 163, Nothing)
    End Sub

    ''' <summary>
    ''' This item is visible only for the "Systém" login, per NastavVisibility, and it still
    ''' requires Modify access before dispatching option 164.
    ''' </summary>
    Private Sub BarButtonItemImportIneDatove_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportIneDatove.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 164, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches option 21 with no access check.
    ''' </summary>
    Private Sub BarButtonItemICPVSP_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemICPVSP.ItemClick
        MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 21, Nothing)
    End Sub

    ''' <summary>
    ''' With Modify access this dispatches option 22, passing FunkciaOkna set to Nic.
    ''' </summary>
    Private Sub BarButtonItemImportJRS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportJRS.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            Dim TMostikParams As New MostikParams With
                {.FunkciaOkna = enumFunkcieOkna.Nic}
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 22, TMostikParams)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches option 23 with no access check.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 23, Nothing)
    End Sub

    ''' <summary>
    ''' Dispatches option 24 with no access check.
    ''' </summary>
    Private Sub BarButtonItemImpOsDotaznik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImpOsDotaznik.ItemClick
        MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 24, Nothing)
    End Sub

    ''' <summary>
    ''' Options 25 here and in the two handlers below share one code. Only FunkciaOkna differs
    ''' (ImportSoMi1, ImportBwsoft, ImportDbfStepSoftware), so the bridge must tell the imports
    ''' apart by that field.
    ''' </summary>
    Private Sub BarButtonItemImportSomi_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportSomi.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            Dim TMostikParams As New MostikParams With
                {.FunkciaOkna = enumFunkcieOkna.ImportSoMi1}
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 25, TMostikParams)
        End If
    End Sub

    ''' <summary>
    ''' Same gate and option 25 as above, with FunkciaOkna set to ImportBwsoft.
    ''' </summary>
    Private Sub BarButtonItemImportBWSoft_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportBWSoft.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            Dim TMostikParams As New MostikParams With
                {.FunkciaOkna = enumFunkcieOkna.ImportBwsoft}
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 25, TMostikParams)
        End If
    End Sub

    ''' <summary>
    ''' Same gate and option 25 as above, with FunkciaOkna set to ImportDbfStepSoftware.
    ''' </summary>
    Private Sub ImportDbfStepSoftware_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ImportDbfStepSoftware.ItemClick
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Modify Then
            Dim TMostikParams As New MostikParams With
                {.FunkciaOkna = enumFunkcieOkna.ImportDbfStepSoftware}
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 25, TMostikParams)
        End If
    End Sub
End Class
