' In-memory output row pairing an Osoba with a day count and a reminder type, filled by whoever
' creates it; LogString returns an empty string.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NonPersistent>
Public Class tVystupNarodeniny
    Inherits XPObjectObneDor

    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

#Region "Properties"
    Public Property Osoba As tOsoba

    Public Property Dni As Integer

    Public Property Typ As eTypPripomienky
#End Region

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
