Imports DevExpress.Xpo

Partial Public Class tPamRegistracnyListFO
    ''' <summary>
    ''' iMesiac and iRok under the names 003's EditRegistracnyListFO binds (the period of the registration), writable
    ''' aliases as tPamOznamenieZP's.
    ''' </summary>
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
