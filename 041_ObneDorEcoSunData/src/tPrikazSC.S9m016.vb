Imports DevExpress.Data.Filtering

' The field set of tPrikazSC lacks the three text places of the trip (NastupSC, CielSC, KoniecSC) that the class
' declares; the travel order window (016 EditSluzobnaCesta.3) binds its place editors by them.
Partial Public Class tPrikazSC
    Partial Public Class FieldsClass

        Public ReadOnly Property NastupSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NastupSC"))
            End Get
        End Property

        Public ReadOnly Property CielSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CielSC"))
            End Get
        End Property

        Public ReadOnly Property KoniecSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("KoniecSC"))
            End Get
        End Property

    End Class
End Class
