' Written from its callers (RocnaUzavierkaBase, 021 RocnaUzavierkaFenrevel): the table a year-end
' closing step copies or updates, with the columns the persistent class (and the classes mapped into
' the same table) store.
Public Class tSunTabulka
    Public NazovTabulky As String
    Public Stlpce As New List(Of String)

    Public Sub New(lNazovTabulky As String)
        NazovTabulky = lNazovTabulky
    End Sub
End Class
