' Plain data holder for one order: identity, number, name, centre, optional opening date, closed
' flag and planned amounts.
Option Strict On

Public Class FenrevelAnalytikaPlanZakazky
    Public Property Oid As Guid
    Public Property Cislo As String
    Public Property Nazov As String
    Public Property StrediskoOid As Guid
    Public Property Stredisko As String
    Public Property DatumOtvorenia As Date?
    Public Property Uzavrete As Boolean
    Public Property VynosyPlan As Decimal
    Public Property NakladyPlan As Decimal
End Class
