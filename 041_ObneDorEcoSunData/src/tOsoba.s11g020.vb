' The paths of the Melvavel person's birthplace and register number under the person's Fields set, as the 020 windows
' bind them (tOsoba.Fields.MiestoNarodenia.Dot(tObce.Fields.NazovObce), tOsoba.Fields.EVidCislo).
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Partial Public Class tOsoba
    Partial Public Class FieldsClass
        Public ReadOnly Property MiestoNarodenia As tObce.FieldsClass
            Get
                Return New tObce.FieldsClass(GetNestedName("MiestoNarodenia"))
            End Get
        End Property
        Public ReadOnly Property EVidCislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("EVidCislo"))
            End Get
        End Property
    End Class
End Class
