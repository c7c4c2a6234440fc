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
    ' Names other files use for the engines above; engines of their own (FoxPro, Advantage, DB2, Sybase, VistaDB, in-memory) have values of their own.
    POSTGRES = PostgreSQL
    PostgreNative = PostgreSQL
    SqlNative = MSSQL
    SqlOledb = MSSQL
    <Global.System.ComponentModel.Browsable(False)> Advantage = 100
    EngineMySql = MySQL
    SqlServerCE40 = MSSQLCE
    Postgre = PostgreSQL
    eMySQL = MySQL
    OleDB = Other
    MSSQL2005 = MSSQL
    MS_SQL = MSSQL
    EngineMsSQL = MSSQL
    EngineFirebird = Firebird
    EngineSQLite = SQLite
    MSSQLServer = MSSQL
    <Global.System.ComponentModel.Browsable(False)> VFP = 101
    DevartSQLServer = MSSQL
    SQLite3 = SQLite
    MSSQL_SERVER = MSSQL
    MSSQL_LOCAL = MSSQLlocalDB
    MSSQL_EXPRESS = MSSQL
    eFireBird = Firebird
    <Global.System.ComponentModel.Browsable(False)> InternalMemory = 102
    Password = Other
    Sql = MSSQL
    PosgreSQL = PostgreSQL
    MsSQLxpo = MSSQL
    <Global.System.ComponentModel.Browsable(False)> VistaDB = 103
    EntityFramework = Other
    SqlLite = SQLite
    OracleSQL = Oracle
    FirebirdSQL = Firebird
    FirebirdClientSQL = Firebird
    PGSQL = PostgreSQL
    SQLiteEx = SQLite
    MicrosoftSQL = MSSQL
    mySql_8_MY = MySQL
    SQLServerEck = MSSQL
    PostgreSql_Server = PostgreSQL
    Aktualizovany_SQL = MSSQL
    DevartOleDb = Other
    MySqlOleDb = MySQL
    MySqlNetConnector = MySQL
    PostgreSQLEntityFramework = PostgreSQL
    <Global.System.ComponentModel.Browsable(False)> DB2 = 104
    <Global.System.ComponentModel.Browsable(False)> SYBASE = 105
    MSSqlServerODBC = MSSQL
    Fiebird = Firebird
    MariaDB = MySQL
End Enum
