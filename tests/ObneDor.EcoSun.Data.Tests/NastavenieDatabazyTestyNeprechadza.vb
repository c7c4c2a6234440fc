' The set-up case that does not pass yet (out of the test build, t041c item group): the new environment on a PostgreSQL
' server. The conversions' own SQL for PostgreSQL (KonverziaV1855, KonverziaV1811, Dan) writes 0 and 1 into boolean
' columns, which the XPO stand-in's PostgreSQL provider makes of type boolean ("column is of type boolean but
' expression is of type integer").
Partial Public Class NastavenieDatabazyTesty

    <Theory>
    <InlineData(eXPOProviders.PostgreSQL)>
    Public Sub NoveProstredieDostaneDatabazuEcoSunNaServeri(provider As eXPOProviders)
        NoveProstredieDostaneDatabazuEcoSun(provider)
    End Sub

End Class
