' Form showing tPamObdobiePreOdmeny records in a parent grid panel, with a child panel beneath it.
' On load it reads the month and year, opens one unit of work, and binds a collection of these
' records to the parent. It then attaches the child panel to the parent through the PolozkyOdmeny
' member.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Pam
Public Class GridPamOdmenyObdobie


    ''' <summary>
    ''' Created in the Load handler and used by the collection, so it is Nothing before Load runs.
    ''' </summary>
    Private uow As UnitOfWorkEcosunPam = Nothing

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' Dereferences lGridFormParametre, so a Nothing argument fails here.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Mesiac As Integer
    Private Rok As Integer


    Private Sub GridPamDochadzka_Load(sender As Object, e As EventArgs) Handles Me.Load
        Mesiac = AplikaciaData.ROT.Obdobie
        Rok = CInt(AplikaciaData.ROT.AppRok.Rok)
        uow = New UnitOfWorkEcosunPam(AplikaciaData)

        Dim xpcollection As New XPCollectionSun(uow, GetType(tPamObdobiePreOdmeny))

        UPanelGridPamOdmenyObdobie1.InitAsParent(xpcollection, GetType(EditPamOdmenyObdobie), Me.AplikaciaWin, False, False, Nothing)
        UPanelGridPamOdmenyObdobie1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Runs after the parent's InitAsParent, because the child is bound to that already
        ' initialised parent panel.
        UPanelGridPamOdmenyPolozky1.InitAsChildPanel(UPanelGridPamOdmenyObdobie1, "PolozkyOdmeny", Nothing, Me.AplikaciaWin, False, False)

    End Sub

    Private Sub GridPamOdmenyObdobie_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub
End Class
End Namespace
