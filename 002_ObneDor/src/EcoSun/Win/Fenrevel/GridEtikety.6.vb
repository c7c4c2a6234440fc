' Holds a nested helper whose handler, attached to a grid's custom column display text event,
' shows a zero Decimal in one named column as a two-decimal number, plus a parameterless delegate
' type.
Option Compare Text

Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridEtikety
    Inherits bXtraForm

    Partial Friend NotInheritable Class atd
        Public kkx As String

        Friend Sub kky(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)
            ' Option Compare Text makes this field-name match case-insensitive, and only boxed
            ' Decimal zeros are reformatted, so other values keep the grid's own text.
            If e.Column.FieldName = kkx AndAlso TypeOf e.Value Is Decimal AndAlso CDec(e.Value) = 0 Then
                e.DisplayText = (0D).ToString("n2")
            End If
        End Sub
    End Class

    Public Delegate Sub VypniGridInvokeDelegate()

End Class
End Namespace
