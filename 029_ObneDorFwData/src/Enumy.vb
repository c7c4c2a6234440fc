''' <summary>
''' Engine kinds a data connection is sorted into, plus a yes/no pivot switch.
''' </summary>
Public Enum EngineType
    MSSQLCE = 1
    MSSQL = 2
    MySQL = 3
    PostgreSQL = 4
    Oracle = 5
    XML = 99
    Other = 0
End Enum

Public Enum EnumPivotTable
    Nie
    Ano
End Enum
