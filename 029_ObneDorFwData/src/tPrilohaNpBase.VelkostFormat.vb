Imports DevExpress.Xpo

Partial Public Class tPrilohaNpBase

    ''' <summary> Veľkosť súboru prílohy slovom (B, kB, MB, ...). </summary>
    <NonPersistent>
    Public ReadOnly Property VelkostFormat As String
        Get
            Return VratBajty(CULng(Math.Max(0L, Velkost)))
        End Get
    End Property
End Class
