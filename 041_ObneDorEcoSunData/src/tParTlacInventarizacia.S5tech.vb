' Written by the tech group (session 5) from its caller: NastFenrevelTlacParametre finds the user's
' inventory print parameters by the field-name constant tParTlacInventarizacia.FN_Uzivatel, as it does for
' the tParTlacDoklad classes (tParTlacDoklad.S5tech.vb).
Partial Public Class tParTlacInventarizacia

    Public Const FN_Uzivatel As String = "Uzivatel"

End Class
