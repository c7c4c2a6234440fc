' Describes a secondary unit linked to a reference unit through an operator string and a decimal
' constant.
Imports System
Imports ObneDor.EcoSun.Data.Pam

''' <summary>
''' Přídavná jednotka bez ceny
''' </summary>
Public Class SecondaryUnit

    Public Property Unit As String

    Public Property ReferenceUnit As String
    Public Property [Operator] As String
    Public Property Constant As Decimal

    Public Property Type As eUnitType

End Class
