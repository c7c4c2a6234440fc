' Bundles a quartile number, two decimal limits and a list of tPamAnalyzaPracPomer rows in one
' value.
Imports ObneDor.Fw.Data

Public Structure Kvartil
    Public Property Kvartil As Integer
    Public Property KvartilOD As Decimal
    Public Property KvartilDO As Decimal
    Public Property Zamestnanci As List(Of tPamAnalyzaPracPomer)
End Structure
