' Opens a browse grid of tAgendaZrenia records, tied to the Fenrevel module through ModulLock.
' Load binds a non-server XPCollectionSun on a new unit of work to UPanelGridSkladZrenia, with no
' edit form type.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel

Public Class GridZrenia
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.Fenrevel
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the one-argument constructor so InitializeComponent runs first, then takes the
    ''' form mode from the passed parameters.
    ''' </summary>
    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub
    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim xp As New Fw.Data.XPCollectionSun(uow, GetType(tAgendaZrenia), False)
        ' Browse mode and disabled editing are set before InitAsParent binds the collection.
        UPanelGridSkladZrenia.jePrezeraciMod = True
        UPanelGridSkladZrenia.OpravaDisabled = True

        UPanelGridSkladZrenia.InitAsParent(xp, Nothing, Me.AplikaciaWin, False, False, Nothing)


    End Sub

End Class
End Namespace
