' Shows component groups (tKomponentSkupina) in a grid form through a server-side collection
' source on its own unit of work. When a new group is added, the panel fills in its catalog from
' the parent form's helper object before the edit form opens.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class GridKomponentSkupina
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParam As ObneDor.Fw.Win.GridFormParametre)

        MyBase.New(lAplikaciaWin, lGridFormParam)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
    End Sub
    Public Sub New(lAplicaciaWin As AplikaciaWin)

        ' Toto volanie je požadované dizajnérom.
        MyBase.New(lAplicaciaWin)
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

    End Sub


    Private Sub GridSklad_Load(sender As Object, e As EventArgs) Handles Me.Load


        UrobNadpisRot("Skupiny komponentov", True)

        ' Each load creates a new unit of work, so the grid's data belongs to this form's session.
        Dim oUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
        Dim oXPServerCollectionSourceSun As New ObneDor.Fw.Data.XPServerCollectionSourceSun(oUnitOfWork, GetType(tKomponentSkupina))


        UPanelGridKarta.InitAsParent(oXPServerCollectionSourceSun, Nothing, AplikaciaWin, False, False)

    End Sub


End Class

Public Class uPanelGridKomponentSkupina
    Inherits ObneDor.Fw.Win.uPanelGrid
    Public Sub New()
        MyBase.New

    End Sub
    Private Sub uPanelGridKomponentSkupina_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        If EditFormular.EditMod = EditMod.Adding Then
            ' The catalog is re-fetched in the edit form's own unit of work so the new group
            ' references an object from the same session. The parent form's helper object must be
            ' a tKatalog, or the cast fails.
            CType(EditFormular.EditObject, tKomponentSkupina).Katalog = EditFormular.EditUnitOfWork.GetObjectByOid(Of tKatalog)(CType(CType(Me.ParentForm, bXtraForm).GridFormParam.PomocnyObjekt, tKatalog))
        End If
        
    End Sub
End Class
End Namespace
