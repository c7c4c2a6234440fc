' s15 g003h: the column names 003's EditDefiniciaZauctovania binds and filters by (another version's ColumnNames, as
' tPamMzdyVypocet.ColumnNames.s14g003f.vb): each is the member's own name.
Partial Public Class tDefiniciaMzdovaPolozka
    ''' <summary>
    ''' NameOf gives the member's bare name at compile time, so each constant equals its property's
    ''' name (Kod gives "Kod"). A rename done through the IDE's refactoring carries these strings
    ''' along, and a misspelled member fails to compile rather than at bind time.
    ''' </summary>
    Public NotInheritable Class ColumnNames
        Public Const Kod As String = NameOf(tDefiniciaMzdovaPolozka.Kod)
        Public Const PlatnostOd As String = NameOf(tDefiniciaMzdovaPolozka.PlatnostOd)
        Public Const Uctovat As String = NameOf(tDefiniciaMzdovaPolozka.Uctovat)
    End Class
End Class

Partial Public Class tHS
    ''' <summary>
    ''' NameOf(tHS.Cislo) yields "Cislo", not the qualified "tHS.Cislo".
    ''' </summary>
    Public NotInheritable Class ColumnNames
        Public Const Cislo As String = NameOf(tHS.Cislo)
        Public Const Nazov As String = NameOf(tHS.Nazov)
    End Class
End Class

Partial Public Class tPamDefinicieZauctovania
    ''' <summary>
    ''' Const values are copied into callers at compile time, so a caller in another assembly keeps
    ''' the old text until it is rebuilt.
    ''' </summary>
    Public NotInheritable Class ColumnNames
        Public Const DAL As String = NameOf(tPamDefinicieZauctovania.DAL)
        Public Const HS As String = NameOf(tPamDefinicieZauctovania.HS)
        Public Const MD As String = NameOf(tPamDefinicieZauctovania.MD)
        Public Const PoradCislo As String = NameOf(tPamDefinicieZauctovania.PoradCislo)
        Public Const Poznamka As String = NameOf(tPamDefinicieZauctovania.Poznamka)
        Public Const UcetDAL As String = NameOf(tPamDefinicieZauctovania.UcetDAL)
        Public Const UcetMD As String = NameOf(tPamDefinicieZauctovania.UcetMD)
        Public Const ZdravPoistovna As String = NameOf(tPamDefinicieZauctovania.ZdravPoistovna)
    End Class
End Class

Partial Public Class tUcetAnalytika
    ''' <summary>
    ''' Each entity nests its own ColumnNames, so tUcetAnalytika.ColumnNames.Nazov and
    ''' tZdravPoistovna.ColumnNames.Nazov both give "Nazov" without clashing.
    ''' </summary>
    Public NotInheritable Class ColumnNames
        Public Const Nazov As String = NameOf(tUcetAnalytika.Nazov)
        Public Const Ucet As String = NameOf(tUcetAnalytika.Ucet)
    End Class
End Class

Partial Public Class tZdravPoistovna
    Public NotInheritable Class ColumnNames
        Public Const Nazov As String = NameOf(tZdravPoistovna.Nazov)
        Public Const ZpKodPoistovne As String = NameOf(tZdravPoistovna.ZpKodPoistovne)
    End Class
End Class

