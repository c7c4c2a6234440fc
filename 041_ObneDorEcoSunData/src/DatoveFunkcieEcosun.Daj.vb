' Written from its callers (NastaveniaEcoSun, tNastaveniaEcoSunGlobal: default settings filled on a new
' agenda): DajPlnenie finds the VAT supply with the given code, DajEUR the euro currency (the home
' currency of a new agenda); Nothing when the code list lacks them.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    Public Shared Function DajPlnenie(ByVal uow As UnitOfWorkSun, ByVal kod As String) As tDphPlnenie
        Return uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse($"{NameOf(tDphPlnenie.Kod)} = ?", kod))
    End Function

    Public Shared Function DajEUR(ByVal uow As UnitOfWorkSun) As tMena
        Return uow.FindObject(Of tMena)(CriteriaOperator.Parse($"{NameOf(tMena.KodMeny)} = ?", "EUR"))
    End Function

End Class
