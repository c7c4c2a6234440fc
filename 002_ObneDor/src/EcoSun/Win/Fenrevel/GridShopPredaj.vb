' Shows tParagon sales records in a parent grid with two read-only child grids, Polozky and
' Platby, tied to it. zmenAppWin can replace the application context with one for the year and
' period that contain today. On load the form builds a unit of work and a server-side collection
' over tParagon and configures the panels. On closing it calls PozatvarajOkna with "SHOP".
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridShopPredaj
    Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParam As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()


    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Returns pAppWin unchanged when Fw.Base.Systemove.ServisnyMod is set or the year and period
    ''' already match today. Otherwise it returns odkazAplikaciaWin from data built by
    ''' VytvorAppDataPodlaRokuAObdobia for today's year and period.
    ''' </summary>
    Public Overrides Function zmenAppWin(pAppWin As AplikaciaWin) As Fw.Win.AplikaciaWin
        Dim lAppWin = pAppWin

        If pAppWin.AplikaciaData.ROT.AppRok.JeKalendarny Then
            If Not Fw.Base.Systemove.ServisnyMod Then
                ' For a calendar year the period is the month. An app on period 2 of the current
                ' year, checked in month 3, is switched to period 3.
                If (CStr(pAppWin.AplikaciaData.ROT.AppRok.Rok).ToInteger = Year(Now)) = False Or Not pAppWin.ROT.Obdobie = Month(Now) Then
                    lAppWin = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(pAppWin.AplikaciaData, Year(Now), Month(Now), pAppWin.AplikaciaData.ROT.Aplikacia).odkazAplikaciaWin
                End If
            End If
        Else
            ' For a non-calendar year, RokPreDatum finds the year record covering today. If none
            ' exists, the context is kept.
            Dim IznZaznam = pAppWin.AplikaciaData.ROTDict.RokPreDatum(Today)

            If Not Fw.Base.Systemove.ServisnyMod Then
                If Not (IznZaznam Is Nothing) Then
                    If (pAppWin.AplikaciaData.ROT.AppRok.Rok <> IznZaznam.rok) OrElse Not pAppWin.ROT.Obdobie = IznZaznam.ObdobieZDatumu(Today) Then
                        lAppWin = DatoveFunkcieEcosun.VytvorAppDataPodlaRokuAObdobia(pAppWin.AplikaciaData, CInt(IznZaznam.rok), IznZaznam.ObdobieZDatumu(Today), pAppWin.AplikaciaData.ROT.Aplikacia).odkazAplikaciaWin
                    End If
                End If
            End If
        End If


        Return lAppWin

    End Function

    Private Sub GridShopPredaj_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.UrobNadpisRot("Predaj cez pokladňu", False)

        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim ISource_tParagon As New Fw.Data.XPServerCollectionSourceSun(uow, GetType(tParagon))

        ' The unit of work and source are created before this design-mode exit.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub


        Me.uPanelGridShopPredaj.TypZobrazeniaGridu = Fenrevel.uPanelGridShopPredaj.eTypZobrazeniaGridu.Predaj

        ' Item and payment grids allow no new, delete, edit or double-click actions.
        Me.uPanelGridShopPredajPol.NechcemOznacX = True
        Me.uPanelGridShopPredajPol.NovyDisabled = True
        Me.uPanelGridShopPredajPol.VymazDisabled = True
        Me.uPanelGridShopPredajPol.VypniEdit = True
        Me.uPanelGridShopPredajPol.NechcemNovyDvojklik = True
        Me.uPanelGridShopPredajPol.NieBaseGridDvojklik = True


        uPanelGridPlatby.NechcemOznacX = True
        uPanelGridPlatby.NovyDisabled = True
        uPanelGridPlatby.VymazDisabled = True
        uPanelGridPlatby.VypniEdit = True
        uPanelGridPlatby.NechcemNovyDvojklik = True
        uPanelGridPlatby.NieBaseGridDvojklik = True


        ' EditShopPredajKlasik is passed as the parent's edit type. Both children are then bound
        ' to the parent through its Polozky and Platby members.
        Me.uPanelGridShopPredaj.InitAsParent(ISource_tParagon, GetType(EditShopPredajKlasik), Me.AplikaciaWin, False, False)
        Me.uPanelGridShopPredajPol.InitAsChildPanel(Me.uPanelGridShopPredaj, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        uPanelGridPlatby.InitAsChildPanel(uPanelGridShopPredaj, "Platby", Nothing, Me.AplikaciaWin, False, False)

    End Sub

    Private Sub GridShopPredaj_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Me.AplikaciaWin.PozatvarajOkna("SHOP")

    End Sub

End Class
End Namespace
