' Sets up a form for user groups: one parent grid lists tUzivatelSkupina records, and three child
' panels ("Opravnenia", "Uzivatelia", "OpravneniaAgenda") are attached to it. Each constructor
' creates the unit of work before InitializeComponent, and the Load handler builds the parent
' collection on it. Grid columns under SkupinovyPristup are then passed to
' GridUzivatel.odtsranStlpec.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Public Class GridUzivatelSkupina
    Inherits bXtraForm
    Dim lUow As Fw.Data.UnitOfWorkSun
    Dim UzivatelCol As XPServerCollectionSourceSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' The unit-of-work class is taken at run time from SpolocneAppData.TypUow and built with
        ' AplikaciaData; the cast fails unless it is UnitOfWorkSun or derives from it.
        lUow = CType(Activator.CreateInstance(AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, AplikaciaWin.AplikaciaData), Fw.Data.UnitOfWorkSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This overload ignores TypUow and always builds the base UnitOfWorkSun.
        lUow = New Data.UnitOfWorkSun(AplikaciaData)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The server-mode collection reads through the form's lUow.
        Dim UzivateksupinaCol As New XPServerCollectionSourceSun(lUow, GetType(tUzivatelSkupina))

        uPanelGridUzivatelSkupina.ZobrazujemSkupinu = True

        uPanelGridUzivatelSkupina.InitAsParent(UzivateksupinaCol, GetType(EditUzivatelSkupina), AplikaciaWin, False, False)

        ' JeSkupina is set before InitAsChildPanel runs for this panel.
        UPanelGridOpravnenia.JeSkupina = True
        UPanelGridOpravnenia.InitAsChildPanel(uPanelGridUzivatelSkupina, "Opravnenia", Nothing, AplikaciaWin, False, False)
        uPanelGridUzivatelia.InitAsChildPanel(uPanelGridUzivatelSkupina, "Uzivatelia", Nothing, AplikaciaWin, False, False)

        UpanelGridOpravneniaAgendaSkupina.JeSkupina = True
        UpanelGridOpravneniaAgendaSkupina.InitAsChildPanel(uPanelGridUzivatelSkupina, "OpravneniaAgenda", Nothing, AplikaciaWin, False, False)
        GridUzivatel.odtsranStlpec(UPanelGridOpravnenia.GridView, "SkupinovyPristup")
        GridUzivatel.odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Zmena")
        GridUzivatel.odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Citanie")
        GridUzivatel.odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Novy")
        GridUzivatel.odtsranStlpec(UpanelGridOpravneniaAgendaSkupina.GridView, "SkupinovyPristup.Vymaz")

    End Sub

End Class
