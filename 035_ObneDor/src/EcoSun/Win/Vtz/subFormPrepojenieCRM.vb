' Forwards value changes from four search lookup editors to the hosting form as four separate
' public events, so a parent can react to each selection without handling the editors directly.
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Vtz
Public Class subFormPrepojenieCRM

    Public Event ZmenaPripadObchod(sender As Object, e As EventArgs)
    ''' <summary>
    ''' Passes the editor's own sender and arguments through, so subscribers receive the lookup
    ''' control rather than this form and can read its new EditValue.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqPripadObchod_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqPripadObchod.EditValueChanged
        RaiseEvent ZmenaPripadObchod(sender, e)
    End Sub
    Public Event ZmenaPripadProjekt(sender As Object, e As EventArgs)
    Private Sub BSearchLookUpEditLinqPripadProjekt_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqPripadProjekt.EditValueChanged
        RaiseEvent ZmenaPripadProjekt(sender, e)
    End Sub

    Public Event ZmenaPripadServis(sender As Object, e As EventArgs)
    Private Sub BSearchLookUpEditLinqPripadServis_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqPripadServis.EditValueChanged
        RaiseEvent ZmenaPripadServis(sender, e)
    End Sub

    Public Event ZmenaPripadReklamacia(sender As Object, e As EventArgs)
    ''' <summary>
    ''' No value is filtered here, so every change, including a cleared selection, reaches
    ''' subscribers.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqPripadReklamacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqPripadReklamacia.EditValueChanged
        RaiseEvent ZmenaPripadReklamacia(sender, e)
    End Sub
End Class
End Namespace
