' Persistent XPO record holding a factor, subfactor, integer level, decimal Body, a name of at
' most 200 characters and an unlimited note; its LogString is the same empty text for every
' record.
Imports DevExpress.Xpo

Public Class tCisPamHodnotenie : Inherits XpoEcoSun

#Region "Datova cast"

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Public Property Faktor As enumFaktor
    Public Property SubFaktor As enumSubFaktor
    Public Property Uroven As Integer
    Public Property Body As Decimal

    <Size(200)> Public Property Nazov As String
    <Size(SizeAttribute.Unlimited)> Public Property Poznamka As String

#End Region

#Region "Constructor"

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Overrides"

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

#End Region

End Class
