' Written by the tech group (session 5) from its callers: NastFenrevelTlacParametre builds its criteria from
' the field-name constants tParTlacDoklad.FN_TypParametrov and FN_Uzivatel (the framework's FN_ style, e.g.
' TableBaseSun.FN_Oid), for the print-parameter classes that derive from tParTlacDoklad.
Partial Public Class tParTlacDoklad

    Public Const FN_TypParametrov As String = "TypParametrov"
    Public Const FN_Uzivatel As String = "Uzivatel"

End Class
