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
    ' Names the SQL manager of 036 uses for MariaDB (the MySQL engine), SQL Server, SQLite and PostgreSQL.
    MariaDb = 3
    eMariaDB = 3
    eSQLServer = 2
    Microsoft_SQL = 2
    eSQLite = 7
    ePostgreSQL = 4

    ''' <summary>
    ''' Other is 0, so an unset field of this type reads as Other.
    ''' </summary>
    Other = 0

    ' Names part 036 (ObneDor.Fw.Win) uses for an engine not yet given: the same value as Other.
    Nezadany = 0
    UNDEFINED = 0
    ' Names part 036 uses: Microsoft SQL Server and its compact edition; LocalDB is never detected here.
    SQLServer = 2
    SQLServerCE = 1
    MSSQLlocalDB = 10
End Enum
