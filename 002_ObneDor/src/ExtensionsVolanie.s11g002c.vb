' IsEmpty(x)/IsNotEmpty(x) called as plain functions: 018's ExtensionsString, ExtensionsDate and ExtensionsGuid all
' declare them, so the call is ambiguous among the imported modules. This module sits in the root namespace ObneDor,
' which encloses the part's namespaces and is searched before the imports; it passes each call on to 018's module.
Friend Module ExtensionsVolanie
    Friend Function IsEmpty(Retazec As String) As Boolean
        Return ExtensionsString.IsEmpty(Retazec)
    End Function
    Friend Function IsNotEmpty(Retazec As String) As Boolean
        Return ExtensionsString.IsNotEmpty(Retazec)
    End Function
    Friend Function IsEmpty(pGuid As Guid) As Boolean
        Return ExtensionsGuid.IsEmpty(pGuid)
    End Function
    Friend Function IsNotEmpty(pGuid As Guid) As Boolean
        Return ExtensionsGuid.IsNotEmpty(pGuid)
    End Function
    Friend Function IsEmpty(pGuid As Guid?) As Boolean
        Return ExtensionsGuid.IsEmpty(pGuid)
    End Function
    Friend Function IsNotEmpty(pGuid As Guid?) As Boolean
        Return ExtensionsGuid.IsNotEmpty(pGuid)
    End Function
    Friend Function IsEmpty(Datum As Date) As Boolean
        Return ExtensionsDate.IsEmpty(Datum)
    End Function
    Friend Function IsNotEmpty(Datum As Date) As Boolean
        Return ExtensionsDate.IsNotEmpty(Datum)
    End Function
End Module
