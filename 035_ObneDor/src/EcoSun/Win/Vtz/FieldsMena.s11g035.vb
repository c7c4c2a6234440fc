Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
    ''' <summary>
    ''' s11 g035: another version's names on the generated field paths (EditPlynoveVTZ): FieldName is the path a
    ''' reference or property field stands for ("Skupina", "Technik"), and Fields on a reference's fields is those fields.
    ''' </summary>
    Friend Module FieldsMena
        <Extension> Friend Function FieldName(lFields As DevExpress.Xpo.PersistentBase.FieldsClass) As String
            Return lFields.This.PropertyName
        End Function

        <Extension> Friend Function FieldName(lOperand As OperandProperty) As String
            Return lOperand.PropertyName
        End Function

        <Extension> Friend Function Fields(Of T As DevExpress.Xpo.PersistentBase.FieldsClass)(lFields As T) As T
            Return lFields
        End Function
    End Module
End Namespace
