' Builds the ledger-module menu for the main MDI window and sends each menu click to the right
' handler. Most items call the main window's ClickSpustForm, SpustiRychluVolbu or
' SpustajRocneUzavierky, or call MostikPu.VolajVolbu with a numeric option. NastavVisibility hides
' groups based on global settings and user rights, then calls ZmenaObdobia. ZmenaObdobia sets the
' captions and enabled state of the year-transition items through NastavCaptionUzavriRok. Every
' handler reads the typed main-window field, which only the parameterized constructor fills.
Option Strict On

Imports ObneDor.EcoSun.Win.SpolFunES
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class MenuPU
    Inherits MenuMain
    ''' <summary>
    ''' The main window cast to its concrete type. It stays Nothing after the parameterless
    ''' constructor, so every handler and override here needs the other constructor.
    ''' </summary>
    Private MainHlavneOknoEcoSun As frmMDIEcoSunMain

    ''' <summary>
    ''' The cast of the base's MainHlavneOkno uses CType, so a main window of any other type throws
    ''' InvalidCastException here. InitializeComponent must run before ForceInitialize, because the
    ''' bar items are created there.
    ''' </summary>
    Public Sub New(lMainHlavneOkno As bMDIMain)
        MyBase.New(lMainHlavneOkno)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Doplňte akúkoľvek inicializáciu po volaní InitializeComponent().
        MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)
        ' Forces the bar manager to build its bars now, so captions and visibility set later by
        ' ZmenaObdobia and NastavVisibility apply to initialized items.
        Me.BarManagerMdi.ForceInitialize()

    End Sub
    ''' <summary>
    ''' Used only by the designer. MainHlavneOknoEcoSun is not assigned here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Gives the base menu class this designer-created bar manager instead of its own.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return Me.BarManagerMdi
        End Get
    End Property

    Private Sub BarButtonItemImpVfpPU_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImpVfpPU.ItemClick
        ' The option number is interpreted inside MostikPu, and this item passes no parameters.
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 1, Nothing)
    End Sub

    Private Sub BarPUVystupy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUVystupy.ItemClick
        ' The quick choice is looked up by the item name passed as a string, so renaming the item
        ' alone does not change this call.
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarPUVystupy")
    End Sub

    ''' <summary>
    ''' ClickSpustForm receives the click arguments and works out the form from them, so adding an
    ''' item to a Handles list is enough to route it.
    ''' </summary>
    Private Sub BarPUCiselnikyOrganizacie_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUCiselnikyOrganizacie.ItemClick, BarPUVykazyUctZavierka.ItemClick, BarPUCiselnikyPredkontacie.ItemClick, BarPUVykazyUctZavierkaDef.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub


    ''' <summary>
    ''' Behaves exactly like the neighbouring handlers. Splitting the items into separate Handles
    ''' lists does not change what happens on a click.
    ''' </summary>
    Private Sub BarPUv_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUUctovneKnihyDennik.ItemClick, _
         BarPUPokladnaPokladnicneDoklady.ItemClick, _
         BarPUPokladnaPokladnicneDokladyPol.ItemClick, _
         BarPUPokladnaParametrePokladne.ItemClick, _
         BarPUPokladnaPokladnicneDokladyNezaradene.ItemClick, _
         BarPUBankaParametreBanky.ItemClick, _
         BarPUCiselnikySyntetickeUcty.ItemClick, _
         BarPUCiselnikyAnalytickeUcty.ItemClick, _
         BarPUUctovneKnihyHlavnaKniha.ItemClick, _
         BarPUCiselnikyHospodarskeStrediska.ItemClick, _
         BarPUCiselnikyDruhyDokladov.ItemClick, _
         BarPUCiselnikyKurzovyListok.ItemClick, _
         BarPUUctovneKnihySaldo.ItemClick, _
         BarPUUctovneKnihySaldoPolozkove.ItemClick, _
         BarPUCiselnikyZakazky.ItemClick, _
         BarPUCiselnikyDPHPlnenie.ItemClick, _
         BarPUUctovneKnihyDavka.ItemClick, _
         BarPUCiselnikySadzbaDPH.ItemClick, _
         BarPUCiselnikyUctovneRoky.ItemClick, _
         BarPUUctovneKnihyOpravnePolozkySaldo.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    Private Sub BarPU_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles _
      BarPUBankaBankoveVypisy.ItemClick, _
      BarPUBankaBankoveVypisyPol.ItemClick, _
       BarPUBankaPredkontaciePreHomebanking.ItemClick, _
      BarPUDPHDefiniciaVykazuDPH.ItemClick, _
      BarPUDPHVykazDPH.ItemClick, _
      BarPUDPHDefiniciaSV.ItemClick, _
      BarPUDPHKontrolnyVyka.ItemClick, _
      BarPUDPHDefiniciaKV.ItemClick, _
      BarPUDPHSuhrnnyVykaz.ItemClick, _
      BarPUDPHPolozkyDPH.ItemClick, _
      BarPUMajetokOstatny.ItemClick, _
      BarPUMajetokOdpisovany.ItemClick, _
      BarPUMajetokDruhy.ItemClick, _
      BarPUMajetokDruhyPohybov.ItemClick, _
      BarPUMajetokDanoveOdpSk.ItemClick, _
      BarPUMajetokUctovneOdpSk.ItemClick, _
      BarPUVykazyVlastne.ItemClick, _
      BarPUDzmvVozidla.ItemClick, _
      BarPUDzmvSadzby.ItemClick, _
      BarPUDzmvDP.ItemClick, _
      BarPUVykazyDPPO.ItemClick, _
      BarPUDphOssVykaz.ItemClick, _
      BarPUVykazyCashFlow.ItemClick, _
      BarPUPrehladyEkonomPrehlad.ItemClick, _
      BarButtonItemMesacneOdpisy.ItemClick, _
      BarButtonItemRocneOdpisy.ItemClick, _
      BarButtonItemPohybyMajetku.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Starts the year routine in initialization mode. The next handler uses the same entry point
    ''' in update mode.
    ''' </summary>
    Private Sub BarButtonRocnaInicializacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonRocnaInicializacia.ItemClick
        MainHlavneOknoEcoSun.SpustajRocneUzavierky(eRocnaSposob.Inicializacia)
    End Sub
    Private Sub BarButtonItemRocnaAktualizacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRocnaAktualizacia.ItemClick
        MainHlavneOknoEcoSun.SpustajRocneUzavierky(eRocnaSposob.Aktualizacia)
    End Sub

    Private Sub BarButtonItemRocnaUzavriet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRocnaUzavriet.ItemClick
        ' The prompt wording follows the current lock state. An already locked year offers
        ' unlocking ("odomknúť"), and an open one offers closing ("uzavrieť").
        Dim lText As String = If(CType(MainHlavneOknoEcoSun, bXtraForm).AplikaciaData.ROT.AppRok.UzavretyPU, "odomknúť", "uzavrieť")
        If Info.Yn($"Chcete naozaj {lText} rok {CType(MainHlavneOknoEcoSun, bXtraForm).AplikaciaData.Rok}") Then
            ' The same call is made for both wordings, so the direction comes from the year data.
            ' The caption is then refreshed to match the new state.
            DataSpolfunEcoSun.UzavriOdomkniRok(CType(MainHlavneOknoEcoSun, bXtraForm).AplikaciaData)
            NastavCaptionUzavriRok()
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the year-transition captions after a period change. An InicializaciaPU value not
    ''' listed in the Select leaves the caption prefix empty.
    ''' </summary>
    Public Overrides Sub ZmenaObdobia()
        Dim lData = MainHlavneOknoEcoSun.AplikaciaDataEcoSun
        Dim rOT As AppRok = lData.ROT.AppRok
        Dim lInicializacia As String = ""
        Dim nasl As String = Nothing
        Dim narok As AppRok = Nothing
        Dim pRok As AppRok = Nothing

        Select Case rOT.InicializaciaPU
            Case eInicializaciaRoka.PrechodNaMapy
                lInicializacia = "Prechod do nového roku "
            Case eInicializaciaRoka.Inicializovat
                lInicializacia = "Inicializácia nového roku "
            Case eInicializaciaRoka.Aktualizovat
                lInicializacia = "Aktualizácia nového roku "
        End Select
        ' For calendar years, the neighbouring years come from the start date. For example, a
        ' start of 1 Jan 2024 gives "… 2025" for initialization and "… 2023" for update.
        If rOT.JeKalendarny Then
            BarButtonRocnaInicializacia.Caption = lInicializacia & MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.AddYears(1).Year.ToString
            BarButtonItemRocnaAktualizacia.Caption = "Aktualizácia údajov z roku " & MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.AddYears(-1).Year.ToString
        Else
            ' dopln nazov roka
            nasl = UctovnyRokNavigacia.DajNazovNasledujucehoRoka(lData.ROTDict, rOT)
            narok = lData.ROTDict.NasledujuciRok(rOT)
            pRok = lData.ROTDict.PredoslyRok(rOT)
            BarButtonRocnaInicializacia.Caption = lInicializacia & If(nasl Is Nothing, "(chýba)", nasl)
            BarButtonItemRocnaAktualizacia.Caption = "Aktualizácia údajov z roku " & If(pRok?.Rok, "(chýba)")
        End If
        ' NastavCaptionUzavriRok sets the update item back to enabled. The disabling below must
        ' therefore come after this call, or it would be undone.
        NastavCaptionUzavriRok()
        If Not rOT.JeKalendarny Then
            ' Initialization is allowed when a following year exists. It is also allowed when
            ' PosunutyRok is set and a name for the next year was still found. Calendar years
            ' leave both items' enabled state as NastavCaptionUzavriRok set it.
            BarButtonRocnaInicializacia.Enabled = narok IsNot Nothing OrElse (lData.SpolocneAppData.PosunutyRok AndAlso Not String.IsNullOrEmpty(nasl))
            If pRok Is Nothing Then BarButtonItemRocnaAktualizacia.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Enables the update item first, then disables it when InicializaciaPU is PrechodNaMapy or
    ''' when the year is locked. The lock caption names the action a click will perform, for example
    ''' "Odomknúť rok …" for a locked year.
    ''' </summary>
    Private Sub NastavCaptionUzavriRok()
        BarButtonItemRocnaAktualizacia.Enabled = True
        If CType(MainHlavneOknoEcoSun, bXtraForm).AplikaciaData.ROT.AppRok.InicializaciaPU = eInicializaciaRoka.PrechodNaMapy Then BarButtonItemRocnaAktualizacia.Enabled = False
        If CType(MainHlavneOknoEcoSun, bXtraForm).AplikaciaData.ROT.AppRok.UzavretyPU Then
            BarButtonItemRocnaUzavriet.Caption = "Odomknúť rok " & MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok
            BarButtonItemRocnaAktualizacia.Enabled = False
        Else
            BarButtonItemRocnaUzavriet.Caption = "Uzavrieť rok " & MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok
        End If
    End Sub

    ''' <summary>
    ''' The asset group is only ever hidden here, never shown again. The VAT group follows
    ''' PlatcaDPH. Each remaining item is shown when the user's agenda right is anything other than
    ''' NemaPravo.
    ''' </summary>
    Public Overrides Sub NastavVisibility()
        Dim lData As AplikaciaDataEcosun = MainHlavneOknoEcoSun.AplikaciaDataEcoSun
        Dim laGlob As tNastaveniaEcoSunGlobal = lData.Nastavenia.Global
        Dim lu As tUzivatel = lData.AktualnyUzivatel
        If Not laGlob.PuModulyMajetok Then Me.BarPUMajetok.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The Boolean overload of NastavVisibility turns each condition into a BarItemVisibility
        ' value.
        Me.BarPUDPH.Visibility = NastavVisibility(lData.PlatcaDPH)
        BarPUPokladna.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuPokladnicneDoklady") <> eOpravnenieAgendaUzivatel.NemaPravo)
        BarPUBanka.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuBankoveVypisy") <> eOpravnenieAgendaUzivatel.NemaPravo)
        BarPUUctovneKnihyDennik.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuDennik") <> eOpravnenieAgendaUzivatel.NemaPravo)
        BarPUMajetokOdpisovany.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuOdpisovanyMajetok") <> eOpravnenieAgendaUzivatel.NemaPravo)
        ' The monthly, yearly and movement items share the depreciated-assets right, so they
        ' always appear or disappear together with BarPUMajetokOdpisovany.
        BarButtonItemMesacneOdpisy.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuOdpisovanyMajetok") <> eOpravnenieAgendaUzivatel.NemaPravo)
        BarButtonItemRocneOdpisy.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuOdpisovanyMajetok") <> eOpravnenieAgendaUzivatel.NemaPravo)
        BarButtonItemPohybyMajetku.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuOdpisovanyMajetok") <> eOpravnenieAgendaUzivatel.NemaPravo)
        BarPUMajetokOstatny.Visibility = NastavVisibility(lu.PristupAgendaCZV("PuOstatnyMajetok") <> eOpravnenieAgendaUzivatel.NemaPravo)
        ' Visibility changes end with a full recomputation of the year captions and enabled
        ' states.
        ZmenaObdobia()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLockMesiace.ItemClick
        ' Only an explicit Zakazat blocks the action. Any other access level opens the month lock
        ' dialog.
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("PU_ZamknutieObdobi") = ePristup.Zakazat Then
            Info.Zakaz("Nemáte oprávnenie na uzamykanie/odomykanie roka")
            Exit Sub
        End If
        UzavriOdomkniMesiace(MainHlavneOknoEcoSun.AplikaciaWin)
    End Sub

    Private Sub BarButtonItemUzatvaraciaDavka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUzatvaraciaDavka.ItemClick
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 13, Nothing)
    End Sub

    Private Sub BarButtonItemXLS2Pu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXLS2Pu.ItemClick
        Dim lParams As New MostikParams
        ' VolaciObjekt takes a number here but strings in the import handlers below, so its type
        ' must accept both.
        lParams.VolaciObjekt = 10
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 14, lParams)
    End Sub

    Private Sub BarButtonItemZKRpokladne_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZKRpokladne.ItemClick
        ' The Boolean argument is the only difference from the next handler, so it selects which
        ' variant of the form opens. The dialog is modal and owned by this menu.
        Dim lForm As New FormZavierkoveKrPU(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, True, Nothing, Nothing)
        lForm.ShowDialogSun(Me)
    End Sub

    Private Sub BarButtonItemZKRbanky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZKRbanky.ItemClick
        Dim lForm As New FormZavierkoveKrPU(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, False, Nothing, Nothing)
        lForm.ShowDialogSun(Me)
    End Sub

    Private Sub BarPUMajetokGenDavky_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUMajetokGenDavky.ItemClick
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 15, Nothing)
    End Sub

    Private Sub BarPUDPHVypocetKK_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUDPHVypocetKK.ItemClick
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 16, Nothing)
    End Sub

    Private Sub BarPUPokladnaGenDavky_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUPokladnaGenDavky.ItemClick
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 17, Nothing)
    End Sub

    Private Sub BarPUBankaGenDavky_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPUBankaGenDavky.ItemClick
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 18, Nothing)
    End Sub

    Private Sub BarButtonItemIneImportyPokladnaXml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyPokladnaXml.ItemClick
        ' Option 19 serves three import items, which are told apart only by the VolaciObjekt
        ' string passed in MostikParams.
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 19, New MostikParams With {.VolaciObjekt = "LorvezoPok"})
    End Sub

    Private Sub BarButtonItemIneImportyDennikXML_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyDennikXML.ItemClick
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 19, New MostikParams With {.VolaciObjekt = "LorvezoDen"})
    End Sub

    Private Sub BarButtonItemIneImportyDennikCSV_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIneImportyDennikCSV.ItemClick
        ' Same option 19 entry point as the two XML imports. Only the VolaciObjekt string differs.
        MostikyWinEcosun.Instance.MostikPu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 19, New MostikParams With {.VolaciObjekt = "XstationDen"})
    End Sub

End Class
