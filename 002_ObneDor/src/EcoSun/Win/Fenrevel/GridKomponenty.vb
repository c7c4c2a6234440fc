' Shows a view-mode, server-side grid of tKomponentar rows that belong to one card, with
' EditKartaKomponent as their detail form. On Load, InicializujGH filters the rows by the card's
' Oid, adds the card's catalogue name to the caption, and hands the source and a shared helper
' object to the grid panel. Escape closes the form.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridKomponenty

    Private Karta As ObneDor.EcoSun.Data.tKarta
    Private PomocnyObjekt As PomocnyObjektKarty = New PomocnyObjektKarty

    ''' <summary>
    ''' Only this constructor sets Karta, and InicializujGH reads Karta at run time.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lKarta As ObneDor.EcoSun.Data.tKarta)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je potrebné pre návrhára formulárov.
        InitializeComponent()

        Karta = lKarta
    End Sub

    Sub New()

    End Sub

    Sub New(lAplikacia As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikacia)
    End Sub


    Private Sub InicializujGH()

        ' Skipped in the designer, so no database query runs while the form is being designed.
        If Systemove.IsDesignMode = False Then
            Dim uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)
            uow.PomocnyObjekt = New ObneDor.EcoSun.Data.CenyNaKarte(False)
            ' The filter is stored on GridFormParam and also passed to the collection source, so
            ' both use the same condition.
            GridFormParam.Criteria = CriteriaOperator.Parse("Komponent.Oid=?", Karta.Oid)

            Dim SCS As New XPServerCollectionSourceSun(uow, GetType(ObneDor.EcoSun.Data.tKomponentar), GridFormParam.Criteria, False)

            ' The caption set in the designer stays as a prefix.
            Me.Text = Me.Text + Karta.KatalogCisloNazov

            UPanelGridKarta.jePrezeraciMod = True
            UPanelGridKarta.DC_Postfix = "V"

            UPanelGridKarta.InitAsParent(DirectCast(SCS, XPServerCollectionSourceSun), GetType(EditKartaKomponent), Me.AplikaciaWin, PomocnyObjekt)

        End If

    End Sub

    Private Sub GridKatalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        InicializujGH()
    End Sub

    ''' <summary>
    ''' Handles KeyUp raised on the form itself.
    ''' </summary>
    Private Sub _editDetail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
End Namespace
