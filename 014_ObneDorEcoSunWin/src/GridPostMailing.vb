' Shows mailing records in a parent grid whose edit form is EditPostMailing, with a child grid of
' the "Adresati" collection linked to it. Load creates a new unit of work and a server-side
' collection source over tPostMailing, then sets up the parent panel before the child, because the
' child panel is bound to the parent.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class GridPostMailing

    Dim XpPost As Object

    Private Sub GridPostMailing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lcur As Cursor
        lcur = Cursor.Current
        Cursor.Current = Cursors.WaitCursor
        SuspendDrawing(Me)
        Dim Uow As UnitOfWorkEcoSun
        Dim xps As XPServerCollectionSourceSun

        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        xps = New XPServerCollectionSourceSun(Uow, GetType(tPostMailing))
        PanelGridPostMailing.InitAsParent(xps, GetType(EditPostMailing), AplikaciaWin, False, False)
        PanelGridAdresati.InitAsChildPanel(PanelGridPostMailing, "Adresati", Nothing, AplikaciaWin, False, False)
        PanelGridAdresati.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        ' The parameters must not be Nothing, because their mode is read on the next line.
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

End Class
