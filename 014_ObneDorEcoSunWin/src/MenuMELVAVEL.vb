' Supplies the MELVAVEL menu for the main MDI window and forwards its button clicks there. The
' handlers use the window stored by the constructor that takes it.
Imports ObneDor.Fw.Win

Public Class MenuMELVAVEL

    Private MainHlavneOknoEcoSun As frmMDIEcoSunMain


    Public Sub New(lMainHlavneOkno As bMDIMain)
        MyBase.New(lMainHlavneOkno)
        InitializeComponent()
        ' Reads the window the base class stored, not the parameter, and narrows it to the EcoSun
        ' type.
        MainHlavneOknoEcoSun = MainHlavneOkno
        ' Completes bar manager initialization right after the designer code runs.
        Me.BarManagerMdi.ForceInitialize()
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Gives the base class the bar manager the designer created.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return Me.BarManagerMdi
        End Get
    End Property


    Private Sub BarMELVAVELEvidenciaOsobyMelvavel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMELVAVELEvidenciaOsobyMelvavel.ItemClick, BarMELVAVELEvidenciaOsobyMelvavelNeclenovia.ItemClick, BarButtonItemKrsty.ItemClick,
            BarButtonItemKonfirmacie.ItemClick, BarButtonItemSobase.ItemClick, BarButtonItemPohreby.ItemClick, BarButtonItemVstuVystup.ItemClick, BarButtonItemOdhlasPrihlas.ItemClick, BarButtonItemPlatby.ItemClick,
            BarButtonItemZbierky.ItemClick, BarButtonItemDokumenty.ItemClick, BarMelvavelKalendar.ItemClick, BarButtonItemPlanKazualie.ItemClick, BarButtonItemSumare.ItemClick
        ' Many items share this handler, and the main window picks the form from the clicked item
        ' in e.
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    Private Sub BarButtonItemImportMelvavel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportMelvavel.ItemClick
        ' The import passes option 1 and no extra argument to the bridge.
        MostikyWinEcosun.Instance.MostikMelvavel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, 1, Nothing)
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMELVAVELVystupy.ItemClick
        ' Opens the outputs for the MELVAVEL application type.
        MainHlavneOknoEcoSun.AplikaciaWinEcoSun.VolajTlacak(Nothing, 0, Nothing, ObneDor.Fw.Base.eAplikaciaTyp.MELVAVEL)
    End Sub


End Class
