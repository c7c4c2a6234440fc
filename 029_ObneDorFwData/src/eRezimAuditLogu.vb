''' <summary>
''' Synchronny is 0, the value of an unset field.
''' </summary>
Public Enum eRezimAuditLogu
    Synchronny = 0
    Asynchronny = 1
    Davkovy = 2
End Enum
