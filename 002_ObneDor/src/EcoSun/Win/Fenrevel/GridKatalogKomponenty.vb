' Shows a browse-only master/detail catalogue of cards: on form load, a server-mode collection of
' tKarta fills the master panel, and a child panel lists the Komponenty of the selected card. The
' card filter comes from the constructor, or falls back to sets and products when none is given.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class GridKatalogKomponenty

    Private akePodmienky As CriteriaOperator
    Public Sub New(lAplikaciaWin As AplikaciaWin, lakePodmienky As CriteriaOperator)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

        akePodmienky = lakePodmienky

    End Sub

    Public Sub New()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)



    End Sub

    Private PomocnyObjekt As New PomocnyObjektKarty

    Private Sub InicializujGH()
        ' Skips data loading when the designer hosts the form.
        If Systemove.IsDesignMode Then Exit Sub



        'Töltési feltételek
        Dim uow As New UnitOfWorkEcoSun(MyBase.AplikaciaData)
        uow.PomocnyObjekt = New CenyNaKarte(False)
        ' For example, a form built without criteria gets " (Typ = ? or Typ = ?)" bound to
        ' eTypKarty.Sada and eTypKarty.Výrobok, so only those two card types load.
        If akePodmienky Is Nothing Then

            akePodmienky = (CriteriaOperator.Parse(String.Format(" ({0} = ? or {1} = ?)", "Typ", "Typ"), eTypKarty.Sada, eTypKarty.Výrobok))
        End If
        GridFormParam.Criteria = akePodmienky
        Dim ds As New XPServerCollectionSourceSun(uow, GetType(tKarta))

        RezimFormu = eFormRezim.REZIM_NORMAL

        UPanelGridKarta.jePrezeraciMod = True
        UPanelGridKarta.InitAsParent(ds, GetType(EditKatalogKarta), MyBase.AplikaciaWin, PomocnyObjekt)

        ' The child panel is initialised after the parent because it attaches to UPanelGridKarta
        ' through the Komponenty member.
        UPanelGridKomponenty.jePrezeraciMod = True
        UPanelGridKomponenty.InitAsChildPanel(UPanelGridKarta, "Komponenty", GetType(EditKartaKomponent), MyBase.AplikaciaWin, False, False)


    End Sub

    ''' <summary>
    ''' Setup waits for Load, so criteria passed to the constructor is already stored.
    ''' </summary>
    Private Sub GridKatalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializujGH()
    End Sub

End Class
End Namespace
