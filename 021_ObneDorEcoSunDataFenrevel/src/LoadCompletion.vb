' LoadCompletion: written from its caller (FenrevelAnalytikaNacitanie.NacitajViewAsync awaits an XPView.LoadAsync
' through it: Completion is set by the callback OnLoaded).
Imports System.Threading.Tasks

''' <summary>
''' Prepojí spätné volanie XPView.LoadAsync na úlohu, na ktorú sa dá čakať (Await).
''' </summary>
Friend Class LoadCompletion

    Public Property Completion As TaskCompletionSource(Of Boolean)

    ''' <summary>Koniec načítania: pri chybe ju úloha prevezme, inak sa úloha dokončí.</summary>
    Public Sub OnLoaded(result As ICollection(), ex As Exception)
        If ex IsNot Nothing Then
            Completion.TrySetException(ex)
        Else
            Completion.TrySetResult(True)
        End If
    End Sub

End Class
