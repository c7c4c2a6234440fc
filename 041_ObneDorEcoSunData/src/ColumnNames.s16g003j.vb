' s16 g003j: the column names 003's ImportExcelPAM finds records by (another version's Cols = ColumnNames, as
' ColumnNames.s15g003h.vb): each is the member's own name.
Partial Public Class tBankovyUcet
    Public NotInheritable Class ColumnNames
        Public Const IBAN As String = NameOf(tBankovyUcet.IBAN)
    End Class
End Class

Partial Public Class tPamPracovnyPomer
    Public NotInheritable Class ColumnNames
        Public Const Cislo As String = NameOf(tPamPracovnyPomer.Cislo)
    End Class
End Class

Partial Public Class tPamPriemeryNaNahradu
    Public NotInheritable Class ColumnNames
        Public Const PracPomer As String = NameOf(tPamPriemeryNaNahradu.PracPomer)
        Public Const Rok As String = NameOf(tPamPriemeryNaNahradu.Rok)
        Public Const Kvartal As String = NameOf(tPamPriemeryNaNahradu.Kvartal)
        Public Const KvartalnaOdmenaCela As String = NameOf(tPamPriemeryNaNahradu.KvartalnaOdmenaCela)
    End Class
End Class
