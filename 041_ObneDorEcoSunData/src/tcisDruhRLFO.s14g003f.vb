' s14 g003f: the criteria operand of the stored Triedenie (sort order), by which 003 EditPracovnyPomer2 sorts the kinds
' of registration list in its picker (tcisDruhRLFO.Fields.Triedenie.PropertyName).
Partial Public Class tcisDruhRLFO
    Partial Public Class FieldsClass
        Public ReadOnly Property Triedenie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Triedenie"))
            End Get
        End Property
    End Class
End Class
