' Written from its callers (041 DatoveFunkcieEcosun: code lists filled with PridajRiadokFDB and the values
' only): the one-argument form adds the row by its first (key) field like PridajRiadok, with no length
' given, so no value is cut.
Partial Public Class TabulkaCiselnika

    Public Function PridajRiadokFDB(lHodnoty As String()) As XPObjectObneDor
        Return PridajRiadokFDB(lHodnoty, 1, Integer.MaxValue)
    End Function

End Class
