''' <summary>
''' Written from its callers (tStavOsoby, tStavPosty, tStavPripadu, tStavUctovny, tStavUlohy put their system
''' fields in this group): the group of the system fields, the caption the other classes write as text.
''' </summary>
Partial Public Class XpoEcoSun
    Public Const cGroupHeaderSystem As String = "Systémové polia"
End Class
