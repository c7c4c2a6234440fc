Imports DevExpress.Xpo

''' <summary>s17 g002pc: the member 002's wage-slip print (SelneRix TlacakMzdovyListok, "iba balenie" of the box XML export) reads.</summary>
Partial Public Class tVyrobnyPrikaz

    ''' <summary>
    ''' The order has been packed: a task slip of it carries a box number (CisloBoxu, the box the export writes per
    ''' slip). REVIEW: "vybalené" is read from the caller (the export of boxes, limited to packing); no other part shows
    ''' a packing state of the order.
    ''' </summary>
    Public ReadOnly Property JeVybalene As Boolean
        Get
            Dim lOid As Guid = Oid
            Return New XPQuery(Of tUkolovyListok)(Session).Any(Function(u) u.VyrobnyPrikaz.Oid = lOid AndAlso u.CisloBoxu IsNot Nothing AndAlso u.CisloBoxu <> "")
        End Get
    End Property

End Class
