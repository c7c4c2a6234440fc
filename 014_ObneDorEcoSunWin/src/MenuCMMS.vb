' Builds the CMMS menu of the MDI main window and wires its bar items. The constructor that takes
' a main window casts it to the EcoSun main window. NastavVisibility then hides items the current
' user may not open. Clicks go either to the main window's ClickSpustForm or to an editor for a
' new request. The parameterless constructor leaves MainHlavneOknoEcoSun unset, so
' NastavVisibility and the click handlers work only after the other constructor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars

Public Class MenuCMMS : Inherits ObneDor.Fw.Win.MenuMain

    Private MainHlavneOknoEcoSun As frmMDIEcoSunMain

    Public Sub New(ByVal lMainHlavneOkno As ObneDor.Fw.Win.bMDIMain)
        MyBase.New(lMainHlavneOkno)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' CType throws InvalidCastException here if the supplied window is not a frmMDIEcoSunMain.
        MainHlavneOknoEcoSun = CType(MainHlavneOkno, frmMDIEcoSunMain)

        ' Add any initialization after the InitializeComponent() call.
        BarManagerMdi.ForceInitialize()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Exposes the designer's BarManagerMdi to the base menu class through this override.
    ''' </summary>
    Public Overrides ReadOnly Property BarManager() As DevExpress.XtraBars.BarManager
        Get
            Return BarManagerMdi
        End Get
    End Property

    Public Overrides Sub NastavVisibility()
        ' This agenda item is always hidden, but BarCmmsRychleNovaPorucha runs the same handler
        ' and stays visible.
        BarCmmsAgendyZadaniePoruchy.Visibility = BarItemVisibility.Never

        ' Each check only hides an item, never shows it. Dokumenty, VlastnaFirma, Osoby and
        ' Objekty are not checked.
        If Not MainHlavneOknoEcoSun.UzivatelPristup("CmmStrojeZariadenia", False) Then
            BarCmmsAgendyZariadenia.Visibility = BarItemVisibility.Never
        End If

        If Not MainHlavneOknoEcoSun.UzivatelPristup("CmmsPoruchyPoziadavky", False) Then
            BarCmmsAgendyPoruchyPoziadavky.Visibility = BarItemVisibility.Never
        End If

        If Not MainHlavneOknoEcoSun.UzivatelPristup("CmmsPlanovanaUdrzba", False) Then
            BarCmmsAgendyPlanovanaUdrzba.Visibility = BarItemVisibility.Never
        End If

        If Not MainHlavneOknoEcoSun.UzivatelPristup("CmmsVykony", False) Then
            BarCmmsAgendyVykony.Visibility = BarItemVisibility.Never
        End If

        If Not MainHlavneOknoEcoSun.UzivatelPristup("VykazPrace", False) Then
            BarCmmsAgendyVykazPrace.Visibility = BarItemVisibility.Never
        End If

        If Not MainHlavneOknoEcoSun.UzivatelPristup("Kalendar", False) Then
            BarCmmsAgendyKalendar.Visibility = BarItemVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Shared, so it can be called with any main window. It opens a non-modal editor for a new
    ''' tUloha on its own UnitOfWorkEcoSun, with Commit set.
    ''' </summary>
    Public Shared Sub SpustiRychluVolbu(ByVal MainOkno As frmMDIEcoSunMain)
        Dim lEditParam As New EditDetailParametre()
        lEditParam.EditObjectType = GetType(tUloha)

        lEditParam.Commit = True
        lEditParam.AplikaciaWin = MainOkno.AplikaciaWin
        lEditParam.Uow = New UnitOfWorkEcoSun(MainOkno.AplikaciaData)

        Dim lEdit As New EditPoziadavka(lEditParam)
        lEdit.Show()
    End Sub

    Private Sub BarCmmsAgendyZariadenia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCmmsAgendyZariadenia.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub

    Private Sub BarCmmsAgendyZadaniePoruchy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCmmsAgendyZadaniePoruchy.ItemClick, BarCmmsRychleNovaPorucha.ItemClick
        SpustiRychluVolbu(MainHlavneOknoEcoSun)
    End Sub

    ''' <summary>
    ''' One handler serves nine items; the event args passed on identify which item was clicked.
    ''' </summary>
    Private Sub BarCmmsAgendyPoruchyPoziadavky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCmmsAgendyVykony.ItemClick, BarCmmsAgendyPoruchyPoziadavky.ItemClick, BarCmmsAgendyPlanovanaUdrzba.ItemClick, BarCmmsAgendyDokumenty.ItemClick, BarCmmsAgendyVykazPrace.ItemClick, BarCmmsAgendyKalendar.ItemClick, BarCmmsAgendyVlastnaFirma.ItemClick, BarCmmsAgendyOsoby.ItemClick, BarCmmsAgendyObjekty.ItemClick
        MainHlavneOknoEcoSun.ClickSpustForm(e)
    End Sub


End Class
