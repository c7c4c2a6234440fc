' Production-module shift that extends tZmena with a shift type and a time value. Its equality
' operators compare by Oid rather than by reference, so two instances with the same key are equal
' with = even when they are different objects. Code that compares shifts with Is, such as the
' guard in tBjVysledokVyroby, still compares references.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ProdukcnyModul), NazovTabulky("Smena", "Smeny")>
Public Class tBjZmena
    Inherits tZmena
    ''' <summary>
    ''' The shared form type is marked NonPersistent, so it is never stored with the shift.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    Private _typ As eTypZmeny
    Private _cas As Decimal

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tBjZmena), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eTypZmeny
        Get
            Return _typ
        End Get
        Set(ByVal value As eTypZmeny)
            SetPropertyValue(Of eTypZmeny)("Typ", _typ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBjZmena), "EcoSunDataRes", "Cas", "Čas")>
    Public Property Cas As Decimal
        Get
            Return _cas
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Cas", _cas, value)
        End Set
    End Property

    ''' <summary>
    ''' Test rovnosti
    ''' </summary>
    Public Shared Operator =(ByVal Prvy As tBjZmena, ByVal Druhy As tBjZmena) As Boolean
        ' Two Nothing values, or the same reference, are equal. Exactly one Nothing is unequal.
        ' Any other pair is compared by Oid.
        If Prvy Is Druhy Then Return True
        If Prvy Is Nothing OrElse Druhy Is Nothing Then Return False
        Return Prvy.Oid = Druhy.Oid
    End Operator
    Public Shared Operator <>(ByVal Prvy As tBjZmena, ByVal Druhy As tBjZmena) As Boolean
        Return Not (Prvy = Druhy)
    End Operator
End Class
