' Copies each row selected in the calling panel's grid into a new task record assigned to a person
' picked on this form. The panel constructor borrows the panel's unit of work and binds the person
' lookup to a collection from it. The copy button saves each copy, closes the form, then refreshes
' the panel's grid.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditVyberPracovnik : Inherits bXtraForm

    Private VolanyPanel As uPanelGrid

    ''' <summary>
    ''' Shared with the calling panel, so looked-up persons and saved copies belong to one unit of
    ''' work.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.VolanyPanel = lVolanyPanel

        If Not Systemove.IsDesignMode Then
            EditUnitOfWork = VolanyPanel.Uow
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()

        With Me
            SpolFun.BindXpoLookup(.BLookUpEditXpcPracovnik, "Priezvisko", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tOsoba)), Nothing, {"CeleMeno"}, Nothing, 0)

        End With

    End Sub

    Private Sub BSimpleButtonKopirovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKopirovat.Click

        Dim vybraneRiadky() As Integer
        Dim riadok As Object
        Dim Pracovnik As tOsoba
        Dim zdrojovyZaznam As tUkolovyListok
        Dim novyZaznam As tUkolovyListok

        ' With no person chosen nothing is copied, but the form still closes and the grid
        ' refreshes.
        If DataSpolFun.MaHodnotu(BLookUpEditXpcPracovnik.EditValue) Then
            Pracovnik = DirectCast(BLookUpEditXpcPracovnik.EditValue, tOsoba)
            vybraneRiadky = VolanyPanel.GridView.GetSelectedRows()

            For Each i As Integer In vybraneRiadky
                riadok = VolanyPanel.GridView.GetRow(i)
                zdrojovyZaznam = DirectCast(riadok, tUkolovyListok)
                novyZaznam = DirectCast(zdrojovyZaznam.Kopia, tUkolovyListok)
                novyZaznam.Pracovnik = Pracovnik
                ' Each copy commits on its own, so a failure part-way leaves the earlier copies
                ' saved.
                novyZaznam.SaveAndCommit()
            Next i

        End If

        Me.Close()
        VolanyPanel.RefreshGrid()

    End Sub

End Class
End Namespace
