''' <summary>
''' Holds one record as a value type with a text property, a Decimal total, twelve numbered Integer
''' properties, an Integer Strana, twelve numbered Boolean flags and a tPamRocneZD value; assignment
''' copies every field, so editing a copy leaves the original unchanged.
''' </summary>
Public Structure DetiNaPotvrdenie
    Property KalendarneMesiace As String
    Property SumaDB As Decimal
    Property DBMes01 As Integer
    Property DBMes02 As Integer
    Property DBMes03 As Integer
    Property DBMes04 As Integer
    Property DBMes05 As Integer
    Property DBMes06 As Integer
    Property DBMes07 As Integer
    Property DBMes08 As Integer
    Property DBMes09 As Integer
    Property DBMes10 As Integer
    Property DBMes11 As Integer
    Property DBMes12 As Integer
    Property Strana As Integer
    Property RZDdbPreMes01 As Boolean
    Property RZDdbPreMes02 As Boolean
    Property RZDdbPreMes03 As Boolean
    Property RZDdbPreMes04 As Boolean
    Property RZDdbPreMes05 As Boolean
    Property RZDdbPreMes06 As Boolean
    Property RZDdbPreMes07 As Boolean
    Property RZDdbPreMes08 As Boolean
    Property RZDdbPreMes09 As Boolean
    Property RZDdbPreMes10 As Boolean
    Property RZDdbPreMes11 As Boolean
    Property RZDdbPreMes12 As Boolean
    Property RocneZD As tPamRocneZD
End Structure
