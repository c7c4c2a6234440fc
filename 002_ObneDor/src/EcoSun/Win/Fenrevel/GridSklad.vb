' Shows a grid of tSklad records tied to the Sklady module through ModulLock, which both
' constructors set before InitializeComponent. On load it sets the title "Sklady" through
' UrobNadpisRot and opens a unit of work. It then wraps tSklad in a server collection source and
' passes that, with the EditSklad editor type, to the grid panel.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridSklad
    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParam As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        ' Both constructors assign the same module, so the form carries ModulLock Sklady however
        ' it is created.
        ModulLock = ObneDor.Fw.Base.eAplikaciaTyp.Sklady

        'Toto volanie je vyzadovane dizajnerom.
        Me.InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ModulLock = ObneDor.Fw.Base.eAplikaciaTyp.Sklady
        'Toto volanie je vyzadovane dizajnerom.
        Me.InitializeComponent()
        

    End Sub
    Private Sub GridSklad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        UrobNadpisRot("Sklady", True) 
        Dim lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lXpsColl As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(lUow, GetType(tSklad))
        UPanelGridKarta.InitAsParent(lXpsColl, GetType(EditSklad), AplikaciaWin, False, False)
    End Sub
End Class
End Namespace
