Imports System.Globalization

' s14 g003f: the field reader S/N/I/D/B and the import steps call (Hodnota(riadok, "KALROK", GetType(Integer))); in no part.
' From its callers: a missing or empty field gives DBNull (they test Convert.IsDBNull and fall back to 0, Date.MinValue,
' False or ""), no type (S) gives the raw value, else the value converted to the given type.
Namespace EcoSun.Win.Pam
    Partial Public Class ImportStepMzdy
        Private Shared Function Hodnota(ByVal riadok As DataRow, ByVal pole As String, ByVal typ As Type) As Object
            If riadok Is Nothing OrElse Not riadok.Table.Columns.Contains(pole) Then Return DBNull.Value
            Dim v As Object = riadok(pole)
            If v Is Nothing OrElse Convert.IsDBNull(v) Then Return DBNull.Value
            If typ Is Nothing OrElse typ.IsInstanceOfType(v) Then Return v
            If TypeOf v Is String AndAlso String.IsNullOrWhiteSpace(CStr(v)) Then Return If(typ Is GetType(String), v, DBNull.Value)
            Return Convert.ChangeType(If(TypeOf v Is String, CStr(v).Trim(), v), typ, CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
