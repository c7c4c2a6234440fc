Imports DevExpress.Xpo

' s15 g003g: the month of a family member's computed row under the name 003's TlacakELDP sorts and reads it by
' (SortProperty NameOf(tPamRodinaVypocet.Mesiac), itemRodinaVypocet.Mesiac), an alias of iMesiac as ObdobieAliasy's.
Partial Public Class tPamRodinaVypocet
    <PersistentAlias("iMesiac")>
    Public ReadOnly Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
    End Property
End Class
