' Hosts a grid of tDanovePriznanieVykazJU records whose edit form depends on the accounting year.
' On load it titles the form, opens a unit of work with a server-side collection source over that
' type, reads the year from the application data, and binds both to UPanelGridVykaz. Vykaz then
' exposes whichever row is focused.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Printing
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Namespace SelneRix.Win.Pu
Public Class GridDanovePriznanieVykazJU

    Public ReadOnly Property Vykaz() As tDanovePriznanieVykazJU
        Get
            ' Reads the grid panel's focused row, so callers see the record the user last
            ' selected.
            Return Me.UPanelGridVykaz.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je potrebné pre Windows Form Designer.
        Me.InitializeComponent()

    End Sub
    Private Sub GridUcetSyntetika_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        MyBase.UrobNadpisRot(Me.Text, True)
        ' The unit of work supplies both the data session for the collection source and the year
        ' used to pick the edit form.
        Dim oUow As New UnitOfWorkSelneRix(Me.AplikaciaData)
        Dim lServerCollectionSource As New XPServerCollectionSourceSun(oUow, GetType(tDanovePriznanieVykazJU))
        Dim lRok As String = oUow.AplikaciaDataSelneRix.Rok
        ' The year is compared as a string. For example, Rok "2025" opens rows in
        ' EditDanovePriznanieVykazJU_2025, and any other unlisted value, 2023 included, falls back
        ' to EditDanovePriznanieVykazJU.
        Select Case lRok
            Case "2025"
                Me.UPanelGridVykaz.InitAsParent(lServerCollectionSource, GetType(EditDanovePriznanieVykazJU_2025), Me.AplikaciaWin, False, False)
            Case "2024"
                Me.UPanelGridVykaz.InitAsParent(lServerCollectionSource, GetType(EditDanovePriznanieVykazJU_2024), Me.AplikaciaWin, False, False)
            Case "2023"
                Me.UPanelGridVykaz.InitAsParent(lServerCollectionSource, GetType(EditDanovePriznanieVykazJU), Me.AplikaciaWin, False, False)
            Case Else
                Me.UPanelGridVykaz.InitAsParent(lServerCollectionSource, GetType(EditDanovePriznanieVykazJU), Me.AplikaciaWin, False, False)
        End Select
    End Sub
End Class
End Namespace
