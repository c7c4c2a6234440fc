' Written from its callers (tDokladODPFValidator: compared with tStavOD.Popis and shown in a message): the
' order dispatch states by their descriptions, as 002's order windows name them ("Na odoslanie").
Public Class eStavyOdovzdania
    Public Const NaOdoslanie As String = "Na odoslanie"
End Class
