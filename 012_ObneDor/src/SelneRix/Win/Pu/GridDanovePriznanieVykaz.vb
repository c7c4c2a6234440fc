' Lists tDanovePriznanieVykaz records in a grid panel and, on load, binds that panel to an edit
' form type chosen by the value of Rok().
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors

Namespace SelneRix.Win.Pu
Public Class GridDanovePriznanieVykaz
    Inherits bXtraFormSelneRix

    Public ReadOnly Property Vykaz() As tDanovePriznanieVykaz
        Get
            ' Returns the panel's focused row, so it depends on the panel having been initialised
            ' in the Load handler.
            Return UPanelGridVykaz.FocusedObject
        End Get
    End Property

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
    End Sub

    Private Sub GridUcetSyntetika_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UrobNadpisRot(Me.Text, True)

        ' Creates a new unit of work that feeds the server collection source the panel is bound
        ' to.
        Dim lUow = New UnitOfWorkSelneRix(AplikaciaData)
        Dim lSource As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tDanovePriznanieVykaz))

        ' Rok() is compared as a string, and every branch passes the same source and flags, so
        ' only the edit form type differs.
        Select Case lUow.AplikaciaDataSelneRix.Rok()
            Case "2020"
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz), AplikaciaWin, False, False)
            Case "2021"
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz2021), AplikaciaWin, False, False)
            Case "2022"
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz2022), AplikaciaWin, False, False)
            ' "2023" reuses the 2022 edit form.
            Case "2023"
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz2022), AplikaciaWin, False, False)
            Case "2024"
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz2024), AplikaciaWin, False, False)
            Case "2025"
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz2025), AplikaciaWin, False, False)
            ' Any unlisted value, such as "2019" or "2026", falls back to the 2025 edit form.
            Case Else
                UPanelGridVykaz.InitAsParent(lSource, GetType(EditDanovePriznanieVykaz2025), AplikaciaWin, False, False)
        End Select
    End Sub
End Class
End Namespace
