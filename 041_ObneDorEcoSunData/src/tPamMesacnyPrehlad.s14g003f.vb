Imports DevExpress.Xpo

' s14 g003f: iMesiac and iRok under the names 003's print forms read and set (TlacakELDP fills a month's overview by
' Mesiac/Rok, TlacakHzd/TlacakHlasenieRZD filter by them; C_Mesiac is the stored column's name in their criteria),
' writable aliases as tVykazSocialnaPoistovna's (ObdobieAliasy.s13g003d.vb).
Partial Public Class tPamMesacnyPrehlad
    Public Const C_Mesiac As String = "iMesiac"
    <PersistentAlias("iMesiac")>
    Public Property Mesiac As Integer
        Get
            Return iMesiac
        End Get
        Set(value As Integer)
            iMesiac = value
        End Set
    End Property
    <PersistentAlias("iRok")>
    Public Property Rok As Integer
        Get
            Return iRok
        End Get
        Set(value As Integer)
            iRok = value
        End Set
    End Property
End Class
