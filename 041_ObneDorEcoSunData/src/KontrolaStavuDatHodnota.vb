''' <summary>
''' Written from its callers (KontrolyStavuDatEcoSun): a rule that a setting is filled in. It fails
''' when Hodnota gives Nothing, DBNull or an empty text.
''' </summary>
Public Class KontrolaStavuDatHodnota
    Inherits KontrolaStavuDatPravidlo

    Public Property Hodnota As Func(Of KontrolaStavuDatKontext, Object)

    Public Overrides Function Vyhodnot(ByVal k As KontrolaStavuDatKontext) As Boolean
        Dim h As Object = Hodnota.Invoke(k)
        If h Is Nothing OrElse IsDBNull(h) Then Return False
        If TypeOf h Is String Then Return CStr(h).Trim.Length > 0
        Return True
    End Function

End Class
