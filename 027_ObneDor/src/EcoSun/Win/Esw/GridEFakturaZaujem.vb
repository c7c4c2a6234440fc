' Shows tEswEFakturaZaujem records in a browse-only grid that loads them through the server, using
' a unit of work the form creates on first load and disposes with the form.
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Esw
Public Class GridEFakturaZaujem
    Inherits bXtraFormEcoSun

    Private uow As UnitOfWorkEcoSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Sem pridajte akýkoľvek inicializačný kód po InitializeComponent().


    End Sub


    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Checking uow stops a repeated Load from opening a second unit of work and initializing
        ' the grid again.
        If Systemove.IsDesignMode OrElse uow IsNot Nothing Then
            Return
        End If
        uow = New UnitOfWorkEcoSun(AplikaciaData)
        ' The collection reads through this form's uow, and Uloha.Zadanie is displayed through the
        ' related Uloha object.
        Dim s As New XPServerCollectionSourceSun(uow, GetType(tEswEFakturaZaujem)) With {
            .DisplayablePropertiesSun = "DatumPrijatia;Dic;Nazov;Email;Telefon;VerifikacnyKluc;DatumVytvoreniaPds;Uloha.Zadanie"
            }
        ' With editing off and no edit form type passed to InitAsParent, rows can only be viewed.
        UPanelGrid.ZakazEdit = True
        UPanelGrid.VypniObrazkyNaStlpcoch = True
        UPanelGrid.InitAsParent(s, Nothing, Me.AplikaciaWin, False, False)
    End Sub

    Private Sub Grid_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Not uow Is Nothing Then
            uow.Dispose()
        End If
    End Sub

End Class
End Namespace
