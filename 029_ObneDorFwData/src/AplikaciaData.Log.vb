Partial Public Class AplikaciaData
    ''' <summary>Writes an entry to the audit log of this data environment (see DataSpolFun.ZapisLog).</summary>
    Public Sub ZapisLog(zmena As String, tabulka As String, popis As String, zmeneneData As String, Optional ObjektOid As Guid = Nothing)
        DataSpolFun.ZapisLog(Me, zmena, tabulka, popis, zmeneneData, ObjektOid)
    End Sub
End Class
