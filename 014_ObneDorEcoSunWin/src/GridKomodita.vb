' Shows a server-backed grid of tKomoditaBurza records whose records open in EditKomodita. On load
' it wraps a new unit of work in a collection source and hands it to the grid panel, and it
' reloads that panel on activation once its flag is set.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.Grids
Imports ObneDor.EcoSun.Data
Public Class GridKomodita

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Chains to the first constructor so the designer setup runs before the parameters and form
    ''' mode are applied.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        'Povinne parametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub Grid_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' While the flag is unset, activation only sets it and skips the reload; later activations
        ' refresh the grid.
        If RefreshPoActivate = True Then
            Me.UPanelGridKomodita.RefreshGrid()
        Else
            RefreshPoActivate = True
        End If

    End Sub

    Private Sub GridKomodita_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.UPanelGridKomodita = Nothing
    End Sub

    Private Sub GridZasah_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oldCursor As Cursor = Cursor.Current
        Cursor.Current = Cursors.WaitCursor

        Dim Uow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim oXPServerCollectionSourceSun As New XPServerCollectionSourceSun(Uow, GetType(tKomoditaBurza))

        ' The edit form type is passed so the panel can open matching records for editing.
        Me.UPanelGridKomodita.InitAsParent(oXPServerCollectionSourceSun, GetType(EditKomodita), Me.AplikaciaWin, False, False)
    End Sub


End Class
