''' <summary>
''' Interface pre zariadenia
''' </summary>
Public Interface IVtzZariadenie
    ''' <summary>
    ''' Read-only, so callers can work with the collection but not replace it.
    ''' </summary>
    ReadOnly Property Prehliadky() As ObneDor.Fw.Data.XPCollectionSun
End Interface
