' s18a: written from Spustit (which joins it with AddHandler) and from the rest of the refresher: when the worker has
' compared the open production orders, a changed set raises ZmeniliSaData on the window's thread (through the
' class's DelUdalost), and the timer starts again unless the refresher has been disposed.
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
    Partial Public Class GridVyrobnyPrikazDorraTix
        Partial Private Class RefreshDataVyrobnyPrikaz
            Private Sub BGW_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
                If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso CBool(e.Result) Then
                    If Okno.InvokeRequired Then
                        Okno.Invoke(New DelUdalost(AddressOf RaiseEventDokladyZmena))
                    Else
                        RaiseEventDokladyZmena()
                    End If
                End If

                If Not UzBoloDispose AndAlso Casovac IsNot Nothing Then
                    Casovac.Start()
                End If
            End Sub
        End Class
    End Class
End Namespace
