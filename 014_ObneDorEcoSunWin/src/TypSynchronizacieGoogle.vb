''' <summary>
''' Direction of a sync, numbered from 1 so that zero names neither direction.
''' </summary>
Public Enum TypSynchronizacieGoogle
    Import = 1
    Export = 2
End Enum
