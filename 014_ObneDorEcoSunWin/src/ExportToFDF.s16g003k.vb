' s16 g003k: asked by 003's TlacakStatistiky ("every other case exports from the unit of work").
Partial Public Class ExportToFDF
    ''' <summary>Exports from the unit of work alone: no panel row and no collection to take the source object from.</summary>
    Public Overridable Sub SetSourceObject(ByVal lUow As UnitOfWorkSun)
        SetSourceObject(lUow, Nothing)
    End Sub
End Class
