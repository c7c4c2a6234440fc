' s18b: written from its callers: the refresher's worker (BGW, WithEvents) reports in e.Result whether the waiting
' documents changed, and the class holds DelUdalost/RaiseEventDokladyZmena for it. When the poll found a change,
' ZmeniliSaData is raised on the window's thread (the worker ends on a timer thread); then the timer is started
' again for the next poll.
Namespace EcoSun.Win.Fenrevel
Partial Class GridObvofenVyskladnovanie
    Partial Private Class RefreshDataObvofen
        Private Sub BGW_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGW.RunWorkerCompleted
            If UzBoloDispose OrElse e.Cancelled Then Exit Sub
            If e.Error Is Nothing AndAlso CBool(e.Result) AndAlso Okno.IsHandleCreated AndAlso Not Okno.IsDisposed Then
                Okno.Invoke(New DelUdalost(AddressOf RaiseEventDokladyZmena))
            End If
            If Casovac IsNot Nothing Then Casovac.Start()
        End Sub
    End Class
End Class
End Namespace
