' Lets the user pick a replacement device for the selected item rows of a calling grid panel. The
' panel constructor borrows the panel's unit of work and fills the lookup with devices of the same
' kind as the focused row's device. The change button assigns the chosen device to the selected
' rows of the exact item type, commits each one, closes the dialog and refreshes the panel's grid.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditVyberZariadenie
    Inherits bXtraForm

    Private VolanyPanel As uPanelGrid
    ''' <summary>
    ''' Taken from the calling panel, so lookup devices and edited rows share one session.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        VolanyPanel = lVolanyPanel

        ' The designer has no panel, so loading data would fail there.
        If Not IsDesignMode Then
            EditUnitOfWork = VolanyPanel.Uow
            InitProperties()

        End If

    End Sub

    Private Sub InitProperties()

        ' The focused row must be a tVtzPolozkaZariadenia, and its device kind limits the lookup
        ' list.
        Dim Polozka = CType(VolanyPanel.GridView.GetRow(VolanyPanel.GridView.FocusedRowHandle), tVtzPolozkaZariadenia)
        Call BindXpoLookup(BLookUpZariadenie, "CelyNazov", New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), CriteriaOperator.Parse("DruhVtz = ?", Polozka.Zariadenie.DruhVtz)), "Zariadenie!", {"EvidencneCislo", "Nazov", "Organizacia.Nazov"})

    End Sub

    Private Sub BSimpleButtonZmenit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZmenit.Click

        If BLookUpZariadenie.EditValue Is Nothing Then Return

        Dim Zariadenie As tZariadenie = CType(BLookUpZariadenie.EditValue, tZariadenie)

        Dim StarePolozka As tVtzPolozkaZariadenia
        For Each riadok As Integer In VolanyPanel.GridView.GetSelectedRows
            Dim objekt = CType(VolanyPanel.GridView.GetRow(riadok), XPObjectObneDor)
            ' This is an exact type match, so rows of derived types are skipped.
            If objekt.GetType = GetType(tVtzPolozkaZariadenia) Then
                StarePolozka = CType(objekt, tVtzPolozkaZariadenia)
                ' For electric devices, the electric-specific reference is also set.
                If Zariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                    StarePolozka.ZariadenieElektricke = CType(Zariadenie, tVtzZariadenieElektricke)
                End If
                StarePolozka.Zariadenie = Zariadenie
                ' Each row is committed separately, so rows saved before a failure stay saved.
                StarePolozka.SaveAndCommit()
            End If
        Next

        Me.Close()
        VolanyPanel.RefreshGrid()

    End Sub

End Class
End Namespace
