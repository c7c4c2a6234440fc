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
    ' Names the import of VFP environments (036) uses.
    MSSqlServer2012 = MSSQL
    Fb = Firebird
    ' Names part 036 (ObneDor.Fw.Win) uses for the same providers; VFP and ODBC have no provider here.
    Access = 1
    Access2007 = 1
    OleDb = 1
    MSSqlServer = 4
    MSSQL2008CE = 5
    SqlClientCE = 5
    FirebirdEmbedded = 8
    FireBirdSql = 9
    FirebirdServer = 9
    VfpOleDb = 11
    Odbc = 12
    ' Further names other files use; each has a value of its own (none of the cases above).
    Ms_SQL = MSSQL
End Enum
