' Gives a raw data adapter and maps XPO columns to SQL type text and DbType.
Imports DevExpress.Xpo.DB

Public Interface IRawDB
    Function GetRawDataAdapter(laplikacadata As AplikaciaData) As RawDataAdapter

    Function DajSqlCreateColumnType(oDBTable As DBTable, lDBColumn As DBColumn) As String
    Function DajSqlDbType(lDBColumn As DBColumn) As DbType

End Interface
