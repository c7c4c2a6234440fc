Public Enum eSQLEngineType
    MSSQLCE = 1
    MSSQL = 2
    MySQL = 3
    PostgreSQL = 4
    Oracle = 5
    Firebird = 6
    SQLite = 7
    Access = 8 'OLD
    XML = 99

    ''' <summary>
    ''' Other is 0, so an unset field of this type reads as Other.
    ''' </summary>
    Other = 0
    ' Names part 036 uses: Microsoft SQL Server and its compact edition; LocalDB is never detected here.
    SQLServer = 2
    SQLServerCE = 1
    MSSQLlocalDB = 10
End Enum
