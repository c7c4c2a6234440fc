''' <summary>
''' Numbers differ from eSQLEngineType, e.g. MSSQL is 4 here and 2 there. No member is 0.
''' </summary>
Public Enum eXPOProviders
    MSAccess = 1
    XML = 2
    MySQL = 3
    MSSQL = 4
    MSSQLCE = 5
    Oracle = 6
    PostgreSQL = 7
    FirebirdEmbed = 8
    Firebird = 9
    SQLite = 10
End Enum
