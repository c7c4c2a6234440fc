' s15 g003h: another version's EN_ names of members (the member's name as a string) that 003's
' uPanelGridPamUctovnaDavka formats into its criteria and sort order; each is the member's own name.
Partial Public Class tNastaveniaPamGlobal
    Public Const EN_Mesiac As String = NameOf(Mesiac)
    Public Const EN_Rok As String = NameOf(Rok)
End Class

Partial Public Class tDennik
    Public Const EN_DennikDoklad As String = NameOf(DennikDoklad)
End Class

Partial Public Class tDennikBase
    Public Const EN_Poznamka As String = NameOf(Poznamka)
    Public Const EN_Polozka As String = NameOf(Polozka)
End Class
