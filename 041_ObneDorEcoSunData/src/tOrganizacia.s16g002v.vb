''' <summary>
''' s16g002v: the partner's "business code-list" lookup by group that 002's uPanelGridOVPFD.VytvoritPrijemExterny2
''' calls (the partner's percentage, valid on a date). This data version stores no such code-lists per partner,
''' so the lookup yields the entry the caller gives as its default value (e.g. "5%").
''' </summary>
Partial Public Class tOrganizacia

    ''' <summary>
    ''' Returns the partner's code-list entry of the group valid on datum. With no stored entries, the entry
    ''' holds predvolene, read as a percentage ("5%" -> 5; an unreadable text -> 0).
    ''' </summary>
    Public Function VratBiznysCiselnikPodlaSkupiny(skupina As eSkupinaCiselnika, datum As Date, predvolene As String) As BiznysCiselnikPolozka
        Dim hodnota As Decimal = 0D
        Decimal.TryParse(If(predvolene, "").Replace("%", "").Trim().Replace(","c, "."c), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, hodnota)
        Return New BiznysCiselnikPolozka With {.Skupina = skupina, .PlatnostK = datum, .Kod = predvolene, .Procento = New tProcent With {.Percento = hodnota}}
    End Function

End Class

''' <summary>s16g002v: groups of the partner code-lists (tOrganizacia.VratBiznysCiselnikPodlaSkupiny).</summary>
Public Enum eSkupinaCiselnika
    ''' <summary>The partner's percentage (a markup on the purchase price).</summary>
    partnerOrgProcenta = 0
End Enum

''' <summary>s16g002v: one entry of a partner code-list: its group, the date it is valid on, its code and its percentage.</summary>
Public Class BiznysCiselnikPolozka
    Public Property Skupina As eSkupinaCiselnika
    Public Property PlatnostK As Date
    Public Property Kod As String
    Public Property Procento As tProcent
End Class

''' <summary>s16g002v: a percentage value of a code-list entry.</summary>
Public Class tProcent
    Public Property Percento As Decimal
End Class
