' s15 g003h: whether the wage item is posted to accounting (another version's member; 003's EditDefiniciaZauctovania
' offers only the items with Uctovat set when a posting definition is made), a persistent flag in this record's style.
Partial Public Class tDefiniciaMzdovaPolozka
    Private _uctovat As Boolean
    <DXDisplayName(GetType(tDefiniciaMzdovaPolozka), "EcoSunDataRes", "Uctovat", "Účtovať")>
    Public Property Uctovat() As Boolean
        Get
            Return _uctovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Uctovat), _uctovat, value)
        End Set
    End Property
End Class
