' Shows organization licences in a parent grid, with the activations and requests of the focused
' licence in two child grids. The first constructor creates the unit of work, and the Load handler
' builds a server-mode licence collection on it, filtered by GridFormParam.Criteria. The
' parameterized constructor must therefore set GridFormParam before Load runs. Editing an
' activation opens a key-generation form instead of the standard editor.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Esw


Public Class GridLicencieOrganizacie
    Inherits bXtraForm
    Private lUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private UzivatelCol As XPServerCollectionSourceSun
    Private OrganizaciaOid As Guid

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        lUow = New  ObneDor.EcoSun.Data.UnitOfWorkEcoSun(AplikaciaData)
        Me.InitializeComponent()
    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)

        ' This call is required by the designer.
        Me.New(lAplikaciaWin)

        ' Add any initialization after the InitializeComponent() call.
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu


    End Sub

    Private Sub GridVE_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Skipped in design mode, so no data is loaded there.
        If Not Systemove.IsDesignMode Then
            Dim UzivatelCol As New XPServerCollectionSourceSun(lUow, GetType(ObneDor.EcoSun.Data.tEswOrganizaciaLicencia), GridFormParam.Criteria, False)


            ' Creating new records is turned off in all three panels.
            Me.UPanelGridLicencie.NovyDisabled = True


            Me.UPanelGridAktivacie.NovyDisabled = True
            Me.UPanelGridZiadosti.NovyDisabled = True

            Me.UPanelGridLicencie.InitAsParent(UzivatelCol, GetType(EditLicenciaOrganizacia), Me.AplikaciaWin, False, False)
            ' Both child panels follow the focused licence through the named member of the parent
            ' object.
            Me.UPanelGridAktivacie.InitAsChildPanel(Me.UPanelGridLicencie, "Aktivacie", Nothing, Me.AplikaciaWin, False, False)
            Me.UPanelGridZiadosti.InitAsChildPanel(Me.UPanelGridLicencie, "Ziadosti", Nothing, Me.AplikaciaWin, False, False)
        End If


    End Sub

    Private Sub uPanelGrid_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles UPanelGridAktivacie.PredEditForm
        Dim rh As Integer = Me.UPanelGridAktivacie.GridView.FocusedRowHandle
        ' A negative handle means no data row is focused, so nothing opens.
        If rh >= 0 Then
            Dim o As ObneDor.EcoSun.Data.tAktivacia = Nothing
            o = CType(UPanelGridAktivacie.FocusedObject, ObneDor.EcoSun.Data.tAktivacia)
            If Not o Is Nothing Then
                Dim paraForm As New ParaKeyGen(Me.AplikaciaWin, o)
                paraForm.Show()

            End If

        End If
        ' This is set on every path, so the standard edit form never opens for activations.
        nespusti = True

    End Sub

End Class
End Namespace
