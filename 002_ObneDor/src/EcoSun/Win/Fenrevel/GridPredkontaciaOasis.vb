' On load, opens a unit of work over tPredkontaciaOasis, calls
' DatoveFunkcieOasis.VytvorPredkontaciaOasisNovy when the query finds no rows, then binds a server
' collection source and the EditPredkontaciaOasis editor type to the grid panel.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridPredkontaciaOasis
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)


        'Toto volanie je vyzadovane dizajnerom.
        Me.InitializeComponent()
    End Sub
    ' grid
    Private Sub GridTypPohybu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim lUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim lXpsColl As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tPredkontaciaOasis))
        Dim pocet = (From p In lUow.Query(Of tPredkontaciaOasis)() 
                Select p).Count()

        ' Only an empty result from the count leads to this call; once any row exists, loading the
        ' form skips it.
        If pocet = 0 Then
            Call DatoveFunkcieOasis.VytvorPredkontaciaOasisNovy(AplikaciaData)
        End If

        UPanelGridEcoSunPredkontacie.InitAsParent(lXpsColl, GetType(EditPredkontaciaOasis), AplikaciaWin, False, False)

    End Sub

 
    
End Class
End Namespace
