' s15 g003g: the column name 003's TlacakVykazyDDS binds its DDS picker by (the member's own name).
Partial Public Class tDDS
    Public NotInheritable Class ColumnNames
        Public Const Nazov As String = "Nazov"
    End Class
End Class
