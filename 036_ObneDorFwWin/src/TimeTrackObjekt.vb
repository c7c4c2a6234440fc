''' <summary>
''' Captures the application object and its current user's Oid in public fields when constructed.
''' Dispose(True) only sets the disposed flag, and the public Dispose then also clears the
''' application reference.
''' </summary>
Public Class TimeTrackObjekt
    Implements IDisposable

#Region "Premenne"
    Public oAplikaciaWin As AplikaciaWin
    Public aktUziv As Guid

#End Region

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
        aktUziv = oAplikaciaWin.AplikaciaData.AktualnyUzivatel?.Oid
    End Sub


#Region "              IDisposable Support"
    Private disposedValue As Boolean ' Zistiť duplicitné volania

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' Tento kód pridal Visual Basic, aby sa správne implementoval vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)

        oAplikaciaWin = Nothing

    End Sub
#End Region

End Class
