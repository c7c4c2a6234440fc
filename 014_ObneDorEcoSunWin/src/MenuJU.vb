' Builds the JU module menu for the main MDI window and routes each menu click. Clicks go to the
' main window (to open forms, run quick options or run year transitions), to the shared MostikJu
' bridge with a numeric option code, or to modal closing dialogs. The parameterized constructor
' stores the host window as frmMDIEcoSunMain, and every handler relies on that stored reference.
' NastavVisibility hides modules according to the settings and then calls ZmenaObdobia.
' ZmenaObdobia rebuilds the year-transition captions and enabled states, and it relies on
' NastavCaptionUzavriRok, which also runs again after a year is locked or unlocked.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Partial Public Class MenuJU
    Inherits Fw.Win.MenuMain
    ''' <summary>
    ''' Set only by the parameterized constructor. Handlers use it without a null check, so a menu
    ''' built with the parameterless constructor would throw on the first click.
    ''' </summary>
    Private MainHlavneOknoEcoSun As frmMDIEcoSunMain
    Public Sub New(lMainHlavneOkno As Fw.Win.bMDIMain)
        MyBase.New(lMainHlavneOkno)
        InitializeComponent()
        ' CType throws InvalidCastException if the base class's MainHlavneOkno is not an
        ' frmMDIEcoSunMain, so this menu works only inside that window.
        MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)
        ' Forces the DevExpress bar manager to build its bars now, so later visibility and caption
        ' changes apply to items that already exist.
        BarManagerMdi.ForceInitialize()
    End Sub
    ''' <summary>
    ''' Runs only the designer initialization and leaves MainHlavneOknoEcoSun as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Gives the base menu class the designer's BarManagerMdi, so shared base logic works on this
    ''' menu's bars.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property
    Private Sub BarButtonItemImpVfpPU_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImpVfpJU.ItemClick
        ' Option code 1 on the JU bridge, with no parameters.
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 1, Nothing)
    End Sub
    Private Sub BarPUVystupy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarPUVystupy.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarPUVystupy")
    End Sub
    ''' <summary>
    ''' This handler and the next two have the same body. Any listed item passes its event args to
    ''' ClickSpustForm, so the clicked item decides which form opens.
    ''' </summary>
    Private Sub BarPUCiselnikyOrganizacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarJUVykazyUctZavierkaDef.ItemClick, BarJUCiselnikyOrganizacie.ItemClick, BarJUCiselnikyPredkontacie.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    Private Sub BarPUv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarJUCiselnikyAgenda.ItemClick, BarJUCiselnikyPohyby.ItemClick, BarJUPokladnaPokladnicneDokladyPol.ItemClick, BarJUCiselnikyDPHPlnenie.ItemClick, BarJUCiselnikyZakazky.ItemClick, BarJUCiselnikySadzbaDPH.ItemClick, BarJUCiselnikyKurzovyListok.ItemClick, BarJUCiselnikyDruhyDokladov.ItemClick, BarJUCiselnikyHospodarskeStrediska.ItemClick, BarJUUctovneKnihySaldo.ItemClick, BarJUUctovneKnihySaldoPolozkove.ItemClick, BarJUUctovneKnihyDennik.ItemClick, BarJUBankaParametreBanky.ItemClick, BarJUPokladnaParametrePokladne.ItemClick, BarJUPokladnaPokladnicneDoklady.ItemClick, BarJUPokladnaPokladnicneDokladyNezaradene.ItemClick, BarJUCiselnikyUctovneRoky.ItemClick, BarJUUctovneKnihyDennikPol.ItemClick, BarJUUctovneKnihyPokladna.ItemClick, BarJUUctovneKnihyBanka.ItemClick, BarJUUctovneKnihyInyPrijemVydaj.ItemClick, BarJUUctovneKnihySocialnyFond.ItemClick, BarJUUctovneKnihyPokladnaNezaradene.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub
    Private Sub BarPU_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarJUVykazyCashFlow.ItemClick, BarJUDphOssVykaz.ItemClick, BarJUVykazyDPFOB.ItemClick, BarJUDPHDefiniciaVykazuDPH.ItemClick, BarJUBankaBankoveVypisy.ItemClick, BarJUBankaBankoveVypisyPol.ItemClick, BarJUDPHDefiniciaKV.ItemClick, BarJUDPHPolozkyDPH.ItemClick, BarJUDPHSuhrnnyVykaz.ItemClick, BarJUDPHKontrolnyVyka.ItemClick, BarJUDPHVykazDPH.ItemClick, BarJUBankaPredkontaciePreHomebanking.ItemClick, BarJUDPHDefiniciaSV.ItemClick, BarJUMajetokOstatny.ItemClick, BarJUMajetokOdpisovany.ItemClick, BarJUMajetokDruhy.ItemClick, BarJUMajetokDruhyPohybov.ItemClick, BarJUMajetokDanoveOdpSk.ItemClick, BarJUDzmvDP.ItemClick, BarJUDzmvVozidla.ItemClick, BarJUDzmvSadzby.ItemClick, BarJuVykazyUctZav.ItemClick, BarButtonItemRocneOdpisy.ItemClick, BarButtonItemPohybyMajetku.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    Private Sub BarButtonRocnaInicializacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonRocnaInicializacia.ItemClick
        MainHlavneOknoEcoSun.SpustajRocneUzavierky(eRocnaSposob.InicializaciaRoka)
    End Sub
    Private Sub BarButtonItemRocnaAktualizacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRocnaAktualizacia.ItemClick
        MainHlavneOknoEcoSun.SpustajRocneUzavierky(eRocnaSposob.AktualizaciaRokData)
    End Sub

    Private Sub BarButtonItemRocnaUzavriet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRocnaUzavriet.ItemClick
        ' The question text flips with the current state: an already closed year is offered for
        ' unlocking, an open one for closing.
        Dim hoci = If(MainHlavneOknoEcoSun.AplikaciaData.ROT.AppRok.UzavretyJU, "odomknúť", "uzavrieť")
        If Fw.Win.Info.Yn($"Chcete naozaj {hoci} rok {MainHlavneOknoEcoSun.AplikaciaData.Rok()}") Then
            ' Toggles the lock state and then refreshes the caption so the button text matches the
            ' new state. Answering no changes nothing.
            Data.DataSpolfunEcoSun.UzavriOdomkniRok(MainHlavneOknoEcoSun.AplikaciaData)
            NastavCaptionUzavriRok()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the captions of the initialize and update buttons for the current period and
    ''' decides whether they can be used.
    ''' </summary>
    Public Overrides Sub ZmenaObdobia()

        Dim ap As Data.AplikaciaDataEcosun = MainHlavneOknoEcoSun.AplikaciaDataEcoSun
        Dim appRo As AppRok = ap.ROT.AppRok

        Dim lText As String = ""
        ' Picks the caption prefix from the initialization mode. Any other value leaves the prefix
        ' empty.
        Select Case appRo.InicializaciaJU
            Case eInicializaciaRoka.Prechod : lText = "Prechod do nového roku "
            Case eInicializaciaRoka.Inicializacia : lText = "Inicializácia nového roku "
            Case eInicializaciaRoka.Aktualizacia : lText = "Aktualizácia nového roku "
        End Select

        Dim lNazovNovehoRoka As String = Nothing
        Dim lNovyRokProfil As AppRok = Nothing
        Dim lStaryRokProfil As AppRok = Nothing

        ' A calendar year uses plain arithmetic on the start date: a start year Y gives "…Y+1" for
        ' initialization and "…Y-1" for the update.
        If appRo.JeKalendarny Then
            BarButtonRocnaInicializacia.Caption = lText + MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.AddYears(1).Year.ToString
            BarButtonItemRocnaAktualizacia.Caption = "Aktualizácia údajov z roku " + MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok.AddYears(-1).Year.ToString
        Else
            ' A non-calendar year looks up its neighbors in ROTDict. When a neighbor is missing,
            ' the caption shows "(chýba)" instead of a year.
            lNazovNovehoRoka = UctovnyRokNavigacia.DajNazovNasledujucehoRoka(ap.ROTDict, appRo)
            lNovyRokProfil = ap.ROTDict.NasledujuciRok(appRo)
            lStaryRokProfil = ap.ROTDict.PredoslyRok(appRo)
            BarButtonRocnaInicializacia.Caption = lText + If(lNazovNovehoRoka, "(chýba)")
            BarButtonItemRocnaAktualizacia.Caption = "Aktualizácia údajov z roku " + If(lStaryRokProfil?.Rok, "(chýba)")
        End If

        ' Must run before the checks below. It resets the update button to enabled, and the
        ' non-calendar check afterwards can only turn it off again.
        NastavCaptionUzavriRok()

        If Not appRo.JeKalendarny Then
            ' Initialization is allowed when a next-year profile exists, or when the year is
            ' shifted and a next-year name could be built. Calendar years never change Enabled
            ' here.
            BarButtonRocnaInicializacia.Enabled = lNovyRokProfil IsNot Nothing OrElse (ap.SpolocneAppData.PosunutyRok AndAlso Not String.IsNullOrEmpty(lNazovNovehoRoka))
            If lStaryRokProfil Is Nothing Then BarButtonItemRocnaAktualizacia.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Re-enables the update button, then disables it in Prechod mode or when the year is closed.
    ''' It also sets the lock button caption from the current UzavretyJU state.
    ''' </summary>
    Private Sub NastavCaptionUzavriRok()
        BarButtonItemRocnaAktualizacia.Enabled = True
        If MainHlavneOknoEcoSun.AplikaciaData.ROT.AppRok.InicializaciaJU = eInicializaciaRoka.Prechod Then
            BarButtonItemRocnaAktualizacia.Enabled = False
        End If
        If MainHlavneOknoEcoSun.AplikaciaData.ROT.AppRok.UzavretyJU = True Then
            BarButtonItemRocnaUzavriet.Caption = "Odomknúť rok " + MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok
            BarButtonItemRocnaAktualizacia.Enabled = False
        Else
            BarButtonItemRocnaUzavriet.Caption = "Uzavrieť rok " + MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok
        End If
    End Sub

    ''' <summary>
    ''' The Majetok menu is only ever hidden here, never shown again. DPH visibility follows whether
    ''' the company is a VAT payer.
    ''' </summary>
    Public Overrides Sub NastavVisibility()

        Dim ap As Data.AplikaciaDataEcosun = MainHlavneOknoEcoSun.AplikaciaDataEcoSun
        Dim nast As Data.tNastaveniaEcoSunGlobal = ap.Nastavenia.Global
        Dim usr As Fw.Data.tUzivatel = ap.AktualnyUzivatel

        If nast.JuModulyMajetok = False Then
            BarJUMajetok.Visibility = BarItemVisibility.Never
        End If

        BarJUDPH.Visibility = NastavVisibility(ap.PlatcaDPH)

        ' Refreshes the period-dependent captions after the visibility changes.
        ZmenaObdobia()
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLockMesiace.ItemClick
        ' A user with no access to PU_ZamknutieObdobi gets a refusal message and nothing else
        ' happens.
        If MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("PU_ZamknutieObdobi") = Fw.Data.ePristup.Ziaden Then
            Info.Zakaz("Nemáte oprávnenie na uzamykanie/odomykanie roka")
            Return
        End If
        Win.SpolFunES.UzavriOdomkniMesiace(MainHlavneOknoEcoSun.AplikaciaWin)
    End Sub

    Private Sub BarButtonItemUzatvaraciaDavka_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUzatvaraciaDavka.ItemClick
        ' Option code 13 on the JU bridge, with no parameters.
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 13, Nothing)
    End Sub

    Private Sub BarButtonItemXLS2Pu_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXLS2Pu.ItemClick
        ' The XLS import option receives a parameter object whose VolaciObjekt tells it to import
        ' into PU_Kniha.
        Dim PMostikParams = New MostikParams
        PMostikParams.VolaciObjekt = eVolanyObjektImportXLS2.PU_Kniha

        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 14, PMostikParams)
    End Sub

    Private Sub BarButtonItemZKRpokladne_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZKRpokladne.ItemClick
        ' True selects the cash-desk variant of the closing dialog; the bank handler below passes
        ' False. The dialog is shown modally with this menu as its owner.
        Dim forma As New FormZavierkoveKrPU(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, True, Nothing, Nothing)
        forma.ShowDialogSun(Me)
    End Sub

    Private Sub BarButtonItemZKRbanky_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZKRbanky.ItemClick
        Dim forma As New FormZavierkoveKrPU(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, False, Nothing, Nothing)
        forma.ShowDialogSun(Me)
    End Sub

    ''' <summary>
    ''' Option codes 15 to 18 each map to one generating or calculation function on the JU bridge,
    ''' and none of them takes parameters.
    ''' </summary>
    Private Sub BarPUMajetokGenDavky_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarJUMajetokGenDavky.ItemClick
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 15, Nothing)
    End Sub

    Private Sub BarPUDPHVypocetKK_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarJUDPHVypocetKK.ItemClick
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 16, Nothing)
    End Sub
    Private Sub BarPUPokladnaGenDavky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarJUPokladnaGenDavky.ItemClick
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 17, Nothing)
    End Sub
    Private Sub BarPUBankaGenDavky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarJUBankaGenDavky.ItemClick
        MostikyWinEcosun.Instance.MostikJu.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 18, Nothing)
    End Sub
End Class
