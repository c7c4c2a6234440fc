Imports DevExpress.Xpo

' s15 g003h: iMesiac and iRok under the names 003's EditVykazSP sets on a new attachment (the period of the report it
' belongs to), writable aliases as tPamMesacnyPrehlad's (tPamMesacnyPrehlad.s14g003f.vb).
Partial Public Class tVykazSocialnaPoistovnaPriloha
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
