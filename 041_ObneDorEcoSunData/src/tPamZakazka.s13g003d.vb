Imports DevExpress.Xpo

Partial Public Class tPamZakazka
    ''' <summary>
    ''' iMesiac and iRok under the names 003's GridPamZakazka filters by (the orders of the working month), writable
    ''' aliases as tPamOdchylky's.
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

    ''' <summary>Property names for criteria (tPamZakazka.Propertynames.Mesiac).</summary>
    Public NotInheritable Class Propertynames
        Public Const Mesiac As String = "Mesiac"
        Public Const Rok As String = "Rok"
    End Class
End Class
