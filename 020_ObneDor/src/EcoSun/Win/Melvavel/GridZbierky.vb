' Lists the collections of the application's current year in a parent grid and shows the selected
' row's note, payments and attachments in linked panels. On load, one unit of work feeds a
' year-filtered server collection source to the parent grid. The child panels are bound only after
' that, since each one takes the parent panel.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Melvavel
Public Class GridZbierky
    Inherits bXtraFormEcoSun

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Chains to the first constructor so the components exist before the grid parameters and form
    ''' mode are copied.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

    End Sub

    Private Sub GridOsoba_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' No data is loaded in the designer.
        If Not Systemove.IsDesignMode Then
            Me.Text = "Zbierky / Platby - " + Me.AplikaciaData.ROT.AppRok.Rok.ToString()


            ' The cursor is saved and drawing suspended while the panels are built, then both are
            ' restored below.
            Dim cur As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor
            ModuleSuspendDrawing.SuspendDrawing(Me)

            Dim oUow = New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData)

            Dim trs = New XPServerCollectionSourceSun(oUow, GetType(EcoSun.Data.Melvavel.tMelvavelZbierky),
                                                DevExpress.Data.Filtering.CriteriaOperator.Parse("Rok = ? ", CInt(Me.AplikaciaData.ROT.AppRok.Rok)))

            'vyvtvorenie zoznamu zbierok
            Me.uPanelGridZbierky.InitAsParent(trs, GetType(EditMelvavelZbierka), Me.AplikaciaWin, False, False)

            ' The note panel reads the Poznamka field of the row selected in the parent grid.
            Me.RtFpanelPoznamka.InitAsGridChild(Me.uPanelGridZbierky, trs, "Poznamka", Me.AplikaciaWin)
            Me.UPanelGridPlatby.InitAsChildPanel(Me.uPanelGridZbierky, "Platby", GetType(EditMelvavelPlatby), Me.AplikaciaWin, False, False)
            Me.PanelGridPrilohy.InitAsChildPanel(Me.uPanelGridZbierky, tOsoba.Fields.Prilohy.PropertyName, Nothing, Me.AplikaciaWin, False, False)

            Cursor.Current = cur
            ModuleSuspendDrawing.ResumeDrawing(Me)

        End If

    End Sub

End Class
End Namespace
