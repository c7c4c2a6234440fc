''' <summary>
''' SQL dialect for raw access, numbered from 1, so 0 is no member.
''' </summary>
Public Enum eTypSqlRawDB
    MySql = 1
    FBSql = 2
    MSSql = 3
    PostgreSql = 4
    OracleSql = 5
End Enum
