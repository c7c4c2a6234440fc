' Written from its caller (tDokladPEValidator): the order category of a received invoice. In this version orders
' are their own documents (tDokladOPF) and a received invoice is never one, so it has no order category.
Partial Public Class tDokladPE

    <NonPersistent>
    Public ReadOnly Property TypKategInt As eTypKategInt
        Get
            Return eTypKategInt.Ziadna
        End Get
    End Property

End Class
