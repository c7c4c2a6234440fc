' Written from its caller (016 EditVydavokCesta.Designer: the designer of another version sets these two options of a
' lookup's helper from its resources). Nothing in this version reads them: they keep what is set.
Partial Public Class LookUpEditFunkcie

    ''' <summary>Whether (and how) the lookup offers business partners (kept as set).</summary>
    Public Property ZobrazujBiznisPartnerov As eZobrazujBiznisPartnerov

    ''' <summary>Whether the lookup shows a video pop-up (kept as set).</summary>
    Public Property ZobrazujVideoPopup As Boolean

End Class

''' <summary>The kind of the lookup helper's business-partner option; the designers set only its default.</summary>
Public Enum eZobrazujBiznisPartnerov
    Predvolene = 0
End Enum
