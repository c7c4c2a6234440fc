' Written from its caller in ImportExcel.6 (XlsImportSaldoDokladov): when several balances carry the variable symbol of
' an imported payment, DajSaldo says which one is meant ("najdem spravny doklad"); when it cannot tell, the caller goes
' on to tell them apart by currency or logs the row as undetermined. The rule taken here: the one balance still open.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Partial Public Class ImportExcel

    ''' <summary>(True, the balance) when exactly one of pSalda is still open (Nevyrovnane); else (False, Nothing).</summary>
    Private Function DajSaldo(ByVal pSalda As IEnumerable(Of tSaldo)) As (Boolean, tSaldo)
        Dim otvorene = pSalda.Where(Function(x) x.Nevyrovnane).ToList()
        If otvorene.Count = 1 Then Return (True, otvorene(0))
        Return (False, Nothing)
    End Function

End Class
