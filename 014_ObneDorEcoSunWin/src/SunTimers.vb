''' <summary>
''' Holds the shared application data and window objects passed to the constructor and offers an
''' overridable StartAll hook that is empty here. Public Dispose clears only the data reference and
''' suppresses finalization.
''' </summary>
Public Class SunTimers
    Implements IDisposable


#Region "Member"
    Public AppData As Data.AplikaciaDataEcosun
    Public AppWin As AplikaciaWinEcoSun
    Private disposedValue As Boolean
#End Region

#Region "Constructor"
    Sub New(pAppData As Data.AplikaciaDataEcosun, pAppWin As AplikaciaWinEcoSun)
        AppData = pAppData
        AppWin = pAppWin
    End Sub

    Public Overridable Sub StartAll()
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If
        End If
        disposedValue = True
    End Sub
#End Region
    ''' <summary>
    ''' This does not call the protected Dispose(Boolean), so disposedValue stays False and AppWin
    ''' keeps its reference.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        AppData = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class
