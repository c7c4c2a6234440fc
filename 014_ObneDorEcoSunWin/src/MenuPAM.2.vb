' Wires the menu's DevExpress bar buttons to operations reached through the MostikPam bridge
' objects, and exposes BarManagerMdi to MenuMain through the overridden BarManager property. The
' constructor that takes the main window stores it in MainHlavneOknoEcoSun, which every handler
' reads. One handler passes a quick-choice name to the main window. The others first require
' ePristup.Zapis access on "MzdoveVypocitane" and only then call VolajVolbu with a numeric option.
' Three of them call the data-side bridge with option 9 before calling the window-side bridge.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars

Partial Public Class MenuPAM
    Inherits MenuMain

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lMainHlavneOkno As bMDIMain)
        MyBase.New(lMainHlavneOkno)
        InitializeComponent()
        ' Handlers depend on this field, and only this constructor sets it, copying the value the
        ' base constructor stored.
        MainHlavneOknoEcoSun = MainHlavneOkno
        ' Makes DevExpress finish initializing the bar manager now, so its bars and items are
        ' ready once construction returns.
        BarManagerMdi.ForceInitialize()
    End Sub

    Public Overrides ReadOnly Property BarManager() As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property
    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPamVystupy.ItemClick
        MainHlavneOknoEcoSun.SpustiRychluVolbu("BarPamVystupy")
    End Sub

    Private Sub BarButtonItem30_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem30.ItemClick

        ' Any access level other than Zapis makes the click do nothing, with no message.
        If CType(MainHlavneOknoEcoSun.AplikaciaData, Data.AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Zapis Then
            Dim Mosik As MostikWinPam = MostikyWinEcosun.Instance.MostikPam

            Mosik.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 9, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Two buttons share this handler, so the click event args are passed on as VolaciObjekt to
    ''' carry the click context.
    ''' </summary>
    Private Sub BarButtonItem31_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem31.ItemClick, BarButtonItem32.ItemClick

        If CType(MainHlavneOknoEcoSun.AplikaciaData, Data.AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Zapis Then
            Dim Parametre As MostikParams = New MostikParams With {.VolaciObjekt = e}
            Dim Mosik As MostikWinPam = MostikyWinEcosun.Instance.MostikPam

            Mosik.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 11, Parametre)

        End If


    End Sub

    Private Sub BarButtonItemVypocetVykazovZP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVypocetVykazovZP.ItemClick
        If CType(MainHlavneOknoEcoSun.AplikaciaData, Data.AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Zapis Then
            ' Data-side bridge call first, then the window-side call with option 12.
            Data.MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaData, 9, Nothing)
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 12, Nothing)
        End If
    End Sub

    Private Sub BarButtonItemVypocetOznameniSP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVypocetOznameniSP.ItemClick
        If CType(MainHlavneOknoEcoSun.AplikaciaData, Data.AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Zapis Then
            Data.MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaData, 9, Nothing)
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 13, Nothing)
        End If
    End Sub

    Private Sub BarButtonItemVypocetVykazovSP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVypocetVykazovSP.ItemClick
        If CType(MainHlavneOknoEcoSun.AplikaciaData, Data.AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.Zapis Then
            ' Same data-then-window sequence as the ZP and SP-notice handlers, ending with option
            ' 14.
            Data.MostikyDataEcoSun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaData, 9, Nothing)
            MostikyWinEcosun.Instance.MostikPam.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 14, Nothing)
        End If
    End Sub

End Class
