Public Class AplikaciaMain
    Inherits Data.AplikaciaMainData
    Public ApWinDict As Dictionary(Of String, AplikaciaWin)

    ''' <summary>
    ''' A duplicate or Nothing key makes the first Add throw. The error is swallowed, the existing
    ''' entry stays and ApDataDict is left unchanged.
    ''' </summary>
    Public Sub AddToDict(key As String, value As AplikaciaWin)
        Try
            ApWinDict.Add(key, value)
            ApDataDict.Add(key, value.AplikaciaData)
        Catch ex As Exception

        End Try
    End Sub


    Public Sub New()
        ApWinDict = New Dictionary(Of String, AplikaciaWin)
    End Sub

#Region "ld"

    Private disposedValue As Boolean

    Protected Overrides Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
            ' ROTDict is disposed even when called with disposing False.
            ROTDict.Dispose()
        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridáva Visual Basic pre správnu implementáciu vzoru Dispose.
    Public Overloads Sub Dispose()
        ' usporiadajte si tu svoj kód čistenia v metóde Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
