' Lists customer card movements in a grid and opens the receipt behind the focused movement for
' viewing. The button handler reads the focused row and loads the receipt from that movement's
' year. It then starts fiscal communication and shows a view-only sales form, classic or touch as
' set for this shop computer. The fiscal members satisfy iFiscalEcoSunForm from shared application
' data.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Elcomm

Namespace EcoSun.Win.Fenrevel

Public Class uPanelGridShopZakaznickaKartaPohyby
    Implements iFiscalEcoSunForm

    Public Sub New()
        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()
        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    Private ReadOnly Property ADE As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return oAplikaciaData
        End Get
    End Property

    Private ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    Private Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        ' Filled by Fiscal.Start on failure and shown to the user as the refusal message.
        Dim chybovaHlaska As String = String.Empty

        ' Start and end of the wait indicator use the same setting check, so the end call pairs
        ' with the start call.
        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, FindForm)
        End If

        Dim bOK As Boolean = Fiscal.Start(ADE, , chybovaHlaska)

        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        If Not bOK Then
            Info.Zakaz(chybovaHlaska)
            Return False
        Else
            Return True
        End If
    End Function

#Region "Vyber aktualneho zaznamu"
    Private Function VratEditZakaznickaKartaPohyb() As tZakaznickaKartaPohyb
        Dim zk As tZakaznickaKartaPohyb

        ' LINQ-bound grids give the focused data object directly; otherwise the row is read from
        ' the focused view by its focused row handle.
        If IsLinqDatasource Then
            zk = CType(Data.GetFocusedDataObject(GridView), tZakaznickaKartaPohyb)
        Else
            zk = CType(GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tZakaznickaKartaPohyb)
        End If

        Return zk
    End Function
#End Region

#Region "Others"

    Private Sub uPanelGridShopZakaznickaKartaPohyby_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return
    End Sub

    Private Sub BarButtonItemBlocekZobrazit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBlocekZobrazit.ItemClick
        Dim zk As tZakaznickaKartaPohyb = VratEditZakaznickaKartaPohyb()
        If zk Is Nothing Then Return

        ' The receipt is looked up in the unit of work for the movement's year, and that same unit
        ' of work goes to the sales form.
        Dim uow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(ADE, zk.ROK)
        Dim paragon As tParagon = uow.FindObjectByOid(Of tParagon)(zk.ParagonOid)

        If paragon Is Nothing Then
            Info.Zakaz("Bloček nebol nájdený!") : Return
        End If

        ' Fiscal communication starts only after the receipt is found; on failure the message is
        ' already shown.
        If Not FiscalInicializacia() Then Exit Sub

        Dim f As EditShopPredaj = Nothing
        Select Case ADE.Nastavenia.PocitacShop.ObrazovkaTyp
            Case FiscalEcoSun.eTypObrazovky.Klasicka
                f = New EditShopPredajKlasik(oAplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Prezeranie, paragon.Oid, Nothing, EditShopPredaj.eSpracovanieDoklad.Ziadne, uow, "")
            Case FiscalEcoSun.eTypObrazovky.Dotykova
                f = New EditShopPredajTouch(oAplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Prezeranie, paragon.Oid, Nothing, EditShopPredaj.eSpracovanieDoklad.Ziadne, uow, "")
        End Select

        ' The form is modal, so it is disposed only after the user closes it.
        f.ShowDialog()
        f.Dispose()
    End Sub
#End Region

End Class

End Namespace
