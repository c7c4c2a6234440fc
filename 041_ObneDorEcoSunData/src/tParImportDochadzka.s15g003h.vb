' s15 g003h: the property names 003's EditParImpDochadzka binds by (another version's tParImpDochadzka.S, the
' project's alias of this record): the value, the day it applies to, the deviation (the wage item chosen) and Kod,
' the chosen wage item's code the lookup shows.
Partial Public Class tParImportDochadzka
    Public NotInheritable Class S
        Public Const Hodnota As String = NameOf(tParImportDochadzka.Hodnota)
        Public Const PlatiPreDen As String = NameOf(tParImportDochadzka.PlatiPreDen)
        Public Const Odchylka As String = NameOf(tParImportDochadzka.Odchylka)
        Public Const Kod As String = NameOf(tDefiniciaMzdovaPolozka.Kod)
    End Class
End Class

Partial Public Class tDefiniciaMzdovaPolozka
    Partial Public NotInheritable Class S
        ' s15 g003h: EditParImpDochadzka binds the parameter's deviation (the chosen wage item) by this name
        Public Const Odchylka As String = NameOf(tParImportDochadzka.Odchylka)
    End Class
End Class
